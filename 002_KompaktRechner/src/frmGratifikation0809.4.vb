' Persists and restores the inputs of a payroll form for 2008 and 2009 (gross wage, year,
' half-year, tax class, church tax, social-insurance switches, target amount) as XML, and
' recalculates whenever an input changes. upSpeichernXml first overwrites the file at PfadMerker
' with an empty root element, then reloads it and appends one frmGratifikation element. upLesenXml
' later finds that element's child tags by XPath, so both methods must use the same tag names and
' the same literal texts. uplesenxmlStandard and upSpeichernxmlStandard do the same for a separate
' settings file under root that holds only the contribution-base choice and the church-tax rate.
' Changes to the wage, tax and insurance inputs call NettoAusgabe, while the target-amount text,
' its two choice buttons and the Berechnen button call BruttoAusgabe. The shared flag starter is
' set True while loading and is cleared when the user types, clicks the target buttons or presses
' Berechnen.
Option Strict Off
Option Explicit On
Imports System
Imports System.Xml
Imports System.IO
Partial Public Class frmGratifikation0809
    Inherits KompaktRechner.Standartformular

    ''' <summary>
    ''' Restores the form from the file at PfadMerker. Each value is fetched with an XPath "//Tag",
    ''' which returns the first element of that name anywhere in the document; because
    ''' upSpeichernXml rewrites the file with a single record, that is the saved record. Controls
    ''' are set in file order, and each assignment can fire its change handler, so the results are
    ''' recalculated repeatedly during the load.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        ' starter is raised before any control is set, so every recalculation fired by the
        ' assignments below runs with it True; only the typing, mouse and Berechnen handlers
        ' further down set it back to False.
        starter = True
        Dim strPfad As String
        Dim objXmlDocument As XmlDocument
        strPfad = PfadMerker
        objXmlDocument = New XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities referenced by the file.
        objXmlDocument.XmlResolver = Nothing
        Try
            objXmlDocument.Load(strPfad)
            ' If a tag is missing, SelectSingleNode returns Nothing and reading InnerText throws.
            ' The general Catch below then applies the defaults, but controls already set from
            ' earlier tags keep their loaded values.
            itxtBrutto.Text = objXmlDocument.SelectSingleNode("//Bruttolohn").InnerText
            ' The year text is passed through BETRAG and compared with 2009 and 2008, matching the
            ' captions "2009" and "2008" that the Load handler gives rbMaxjahr and
            ' rbMaxjahrkleiner1 and that upSpeichernXml writes; any other value leaves the current
            ' year selection unchanged.
            If BETRAG(objXmlDocument.SelectSingleNode("//Jahr").InnerText) = 2009 Then rbMaxjahr.Checked = True
            If BETRAG(objXmlDocument.SelectSingleNode("//Jahr").InnerText) = 2008 Then rbMaxjahrkleiner1.Checked = True
            ' The half-year and the other option pairs are restored by exact text comparison. A
            ' value matching neither option, including the empty text saved when neither was
            ' checked, leaves both buttons as they are.
            If objXmlDocument.SelectSingleNode("//Halbjahr").InnerText = rbHj1.Text Then rbHj1.Checked = True
            If objXmlDocument.SelectSingleNode("//Halbjahr").InnerText = rbHj2.Text Then rbHj2.Checked = True
            If objXmlDocument.SelectSingleNode("//Gratifikationsart").InnerText = "Sonstiger Bezug" Then rbSonstBez.Checked = True
            If objXmlDocument.SelectSingleNode("//Gratifikationsart").InnerText = "Vergütung für mehrjährige Tätigkeit" Then rbVergütung.Checked = True
            itxtBruttoSonst.Text = objXmlDocument.SelectSingleNode("//BruttoSonst").InnerText
            If objXmlDocument.SelectSingleNode("//Tabelle").InnerText = "Allgemeine" Then rbAllgemeine.Checked = True
            If objXmlDocument.SelectSingleNode("//Tabelle").InnerText = "Besondere" Then rbBesondere.Checked = True
            ' Check boxes are set only for the exact words "Ja" and "Nein", the two texts
            ' upSpeichernXml writes; any other text keeps the current state.
            If objXmlDocument.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Ja" Then chkAltersEB.Checked = True
            If objXmlDocument.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Nein" Then chkAltersEB.Checked = False
            ' With Option Strict Off, the element text is converted to the numeric Value
            ' implicitly; text that cannot be converted, or a number the control rejects, throws
            ' and lands in the general Catch.
            sbAltersEB2006Jahr.Value = objXmlDocument.SelectSingleNode("//AltersentlastungsbetragJahr").InnerText
            ' The combo box receives the saved item text from the Bemessungsgrundlage tag, which
            ' upSpeichernXml fills from cbBundesländer.
            cbBundesländer.SelectedItem = objXmlDocument.SelectSingleNode("//Bemessungsgrundlage").InnerText
            sbMonate.Value = objXmlDocument.SelectSingleNode("//BBGMonate").InnerText
            sbKV.Value = objXmlDocument.SelectSingleNode("//KV-Satz").InnerText
            If objXmlDocument.SelectSingleNode("//Gleitzone").InnerText = "Ja" Then chkMinijob800.Checked = True
            If objXmlDocument.SelectSingleNode("//Gleitzone").InnerText = "Nein" Then chkMinijob800.Checked = False
            If objXmlDocument.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "alle SV-Zweige" Then rbMinijob800alle.Checked = True
            If objXmlDocument.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "ohne RV" Then rbMinijob800ohneRV.Checked = True
            If objXmlDocument.SelectSingleNode("//Lohnsteuer").InnerText = "Ja" Then chkLohnsteuer.Checked = True
            If objXmlDocument.SelectSingleNode("//Lohnsteuer").InnerText = "Nein" Then chkLohnsteuer.Checked = False
            cbStKl.SelectedItem = objXmlDocument.SelectSingleNode("//Steuerklasse").InnerText
            If objXmlDocument.SelectSingleNode("//Kirchensteuer").InnerText = "Ja" Then chkKiSt.Checked = True
            If objXmlDocument.SelectSingleNode("//Kirchensteuer").InnerText = "Nein" Then chkKiSt.Checked = False
            ' Rates are compared as fixed strings, so "8"/"9" here and "1,7"/"1,95" for the
            ' care-insurance rate must stay identical to what upSpeichernXml writes, decimal comma
            ' included.
            If objXmlDocument.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If objXmlDocument.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True
            If objXmlDocument.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Ja" Then chkSolZ.Checked = True
            If objXmlDocument.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Nein" Then chkSolZ.Checked = False
            If objXmlDocument.SelectSingleNode("//Rentenversicherung").InnerText = "Ja" Then chkRentenV.Checked = True
            If objXmlDocument.SelectSingleNode("//Rentenversicherung").InnerText = "Nein" Then chkRentenV.Checked = False
            If objXmlDocument.SelectSingleNode("//Arbeitslosenversicherung").InnerText = "Ja" Then chkALU.Checked = True
            If objXmlDocument.SelectSingleNode("//Arbeitslosenversicherung").InnerText = "Nein" Then chkALU.Checked = False
            If objXmlDocument.SelectSingleNode("//Pflegeversicherung").InnerText = "Ja" Then chkPflegeV.Checked = True
            If objXmlDocument.SelectSingleNode("//Pflegeversicherung").InnerText = "Nein" Then chkPflegeV.Checked = False
            If objXmlDocument.SelectSingleNode("//PV-Satz").InnerText = "1,7" Then rbPVSatz1.Checked = True
            If objXmlDocument.SelectSingleNode("//PV-Satz").InnerText = "1,95" Then rbPVSatz2.Checked = True
            If objXmlDocument.SelectSingleNode("//Krankenversicherung").InnerText = "Ja" Then chkKrankenV.Checked = True
            If objXmlDocument.SelectSingleNode("//Krankenversicherung").InnerText = "Nein" Then chkKrankenV.Checked = False
            ' upSpeichernXml writes the captions of the two target buttons, while this code
            ' compares against fixed words, so the choice is restored only while those captions
            ' read exactly "Nettogratifikation" and "Gratifikationsaufwand".
            If objXmlDocument.SelectSingleNode("//AuswahlZielbetrag").InnerText = "Nettogratifikation" Then rbNettogratifikation.Checked = True
            If objXmlDocument.SelectSingleNode("//AuswahlZielbetrag").InnerText = "Gratifikationsaufwand" Then rbGratifikationsaufwand.Checked = True
            ' Setting the target amount fires itxtZielbetrag_TextChanged, and so BruttoAusgabe,
            ' while starter is still True.
            itxtZielbetrag.Text = objXmlDocument.SelectSingleNode("//Zielbetrag").InnerText
            itxtVerbeitragtesEntgelt.Text = objXmlDocument.SelectSingleNode("//VerbeitragtesEntgelt").InnerText
        Catch excDirectoryNotFoundException As System.IO.DirectoryNotFoundException
            ' A missing folder is created so that a later upSpeichernXml can write to the same
            ' path; the form then gets the same defaults as in the other two failure cases.
            Directory.CreateDirectory(Path.GetDirectoryName(strPfad))
            ' Defaults: year 2009, tax class "I", net bonus as the target and "alte Bundesländer"
            ' as the contribution base.
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
        Catch exc As System.IO.FileNotFoundException
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
        Catch exc As Exception
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current form state to PfadMerker in two passes. The Try part recreates the file
    ''' as an XML declaration plus an empty root named by ProgrammnameSpeichern, discarding any
    ''' earlier content. The Finally part reloads that skeleton, appends one frmGratifikation
    ''' element and saves it. Because the file is rewritten first, it holds only one record, which
    ''' is what lets the "//Tag" lookups in upLesenXml find the current values.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim strPfad As String
        Dim objfilestrWriter As StreamWriter
        Dim objTextWriter As XmlTextWriter
        strPfad = PfadMerker
        Try
            ' StreamWriter creates the file or truncates an existing one, so earlier records are
            ' dropped here.
            objfilestrWriter = New StreamWriter(strPfad)
            objTextWriter = New XmlTextWriter(objfilestrWriter)
            objTextWriter.WriteStartDocument()
            'Die Root-Elemete werden in den Writer geschrieben
            objTextWriter.WriteStartElement(ProgrammnameSpeichern)
            'Die End-Elements werden in den Writer geschrieben
            objTextWriter.WriteEndElement()
            objTextWriter.WriteEndDocument()
            ' Closing the writer flushes the skeleton to disk; the Load in the Finally block
            ' depends on it being complete.
            objTextWriter.Close()
        Catch excDirectoryNotFoundException As System.IO.DirectoryNotFoundException
            ' If the folder does not exist yet, it is created and the same skeleton is written
            ' again.
            Directory.CreateDirectory(Path.GetDirectoryName(strPfad))
            objfilestrWriter = New StreamWriter(strPfad)
            objTextWriter = New XmlTextWriter(objfilestrWriter)
            objTextWriter.WriteStartDocument()
            'Die Root-Elemete werden in den Writer geschrieben
            objTextWriter.WriteStartElement(ProgrammnameSpeichern)
            'Die End-Elements werden in den Writer geschrieben
            objTextWriter.WriteEndElement()
            objTextWriter.WriteEndDocument()
            objTextWriter.Close()
        Finally
            ' The Finally block runs after either branch. It also runs when the write above failed
            ' with some other exception, which is rethrown afterwards unless Load or Save throws
            ' first.
            Dim NewDocument As New XmlDocument
            Dim nodRoot As XmlElement
            Dim nodBruttolohn As XmlElement
            Dim nodJahr As XmlElement
            Dim nodHalbjahr As XmlElement
            Dim nodGratifikationsart As XmlElement
            Dim nodBruttoSonst As XmlElement
            Dim nodTabelle As XmlElement
            Dim nodAltersentlastungsbetrag As XmlElement
            Dim nodAltersentlastungsbetragJahr As XmlElement
            Dim nodBundesländer As XmlElement
            Dim nodBBGMonate As XmlElement
            Dim nodKVSatz As XmlElement
            Dim nodGleitzone As XmlElement
            Dim nodGleitzoneGültigkeit As XmlElement
            Dim nodLohnsteuer As XmlElement
            Dim nodSteuerklasse As XmlElement
            Dim nodKirchensteuer As XmlElement
            Dim nodKirchensteuersatz As XmlElement
            Dim nodSolidaritätszuschlag As XmlElement
            Dim nodRentenversicherung As XmlElement
            Dim nodArbeitslosenversicherung As XmlElement
            Dim nodPflegeversicherung As XmlElement
            Dim nodPV_Satz As XmlElement
            Dim nodKrankenversicherung As XmlElement
            Dim nodAuswahlZielbetrag As XmlElement
            Dim nodZielbetrag As XmlElement
            Dim nodVerbeitragtesEntgelt As XmlElement
            NewDocument.XmlResolver = Nothing
            ' Reads back the skeleton just written, so DocumentElement is the
            ' ProgrammnameSpeichern root that the record is appended to below.
            Call NewDocument.Load(strPfad)                     'Dem Document das aktuelle Document zuweisen
            ' Each child element below carries the tag name that upLesenXml queries, so renaming a
            ' tag on only one side breaks the round trip.
            nodRoot = NewDocument.CreateElement("frmGratifikation")
            With nodRoot
                nodBruttolohn = NewDocument.CreateElement("Bruttolohn")
                nodBruttolohn.InnerText = itxtBrutto.Text()
                nodRoot.AppendChild(nodBruttolohn)
                nodJahr = NewDocument.CreateElement("Jahr")
                ' The year is stored as the checked button's caption ("2009" or "2008" once the
                ' Load handler has run); if neither button is checked, the element stays empty.
                If rbMaxjahr.Checked = True Then nodJahr.InnerText = rbMaxjahr.Text
                If rbMaxjahrkleiner1.Checked = True Then nodJahr.InnerText = rbMaxjahrkleiner1.Text
                nodRoot.AppendChild(nodJahr)
                nodHalbjahr = NewDocument.CreateElement("Halbjahr")
                ' Unlike the year, the half-year falls back to rbHj2's caption whenever rbHj1 is
                ' not checked, so one of the two captions is always written.
                If rbHj1.Checked = True Then
                    nodHalbjahr.InnerText = rbHj1.Text
                Else
                    nodHalbjahr.InnerText = rbHj2.Text
                End If
                nodRoot.AppendChild(nodHalbjahr)
                nodGratifikationsart = NewDocument.CreateElement("Gratifikationsart")
                ' If neither kind is checked, the element stays empty and upLesenXml leaves both
                ' buttons untouched.
                If rbSonstBez.Checked = True Then nodGratifikationsart.InnerText = "Sonstiger Bezug"
                If rbVergütung.Checked = True Then nodGratifikationsart.InnerText = "Vergütung für mehrjährige Tätigkeit"
                nodRoot.AppendChild(nodGratifikationsart)
                nodBruttoSonst = NewDocument.CreateElement("BruttoSonst")
                nodBruttoSonst.InnerText = itxtBruttoSonst.Text()
                nodRoot.AppendChild(nodBruttoSonst)
                nodTabelle = NewDocument.CreateElement("Tabelle")
                ' Any state other than rbAllgemeine checked is saved as "Besondere".
                If rbAllgemeine.Checked = True Then
                    nodTabelle.InnerText = "Allgemeine"
                Else
                    nodTabelle.InnerText = "Besondere"
                End If
                nodRoot.AppendChild(nodTabelle)
                nodAltersentlastungsbetrag = NewDocument.CreateElement("Altersentlastungsbetrag")
                If chkAltersEB.Checked = True Then
                    nodAltersentlastungsbetrag.InnerText = "Ja"
                Else
                    nodAltersentlastungsbetrag.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodAltersentlastungsbetrag)
                nodAltersentlastungsbetragJahr = NewDocument.CreateElement("AltersentlastungsbetragJahr")
                ' Numeric values become text through Visual Basic's implicit conversion, which
                ' follows the current culture; for example, a KV rate of 14.6 is written as "14,6"
                ' under a German number format and is read back with that same format.
                nodAltersentlastungsbetragJahr.InnerText = sbAltersEB2006Jahr.Value
                nodRoot.AppendChild(nodAltersentlastungsbetragJahr)
                ' The element named Bemessungsgrundlage holds the selected cbBundesländer item;
                ' the standard-settings pair below uses the same tag.
                nodBundesländer = NewDocument.CreateElement("Bemessungsgrundlage")
                nodBundesländer.InnerText = cbBundesländer.SelectedItem
                nodRoot.AppendChild(nodBundesländer)
                nodBBGMonate = NewDocument.CreateElement("BBGMonate")
                nodBBGMonate.InnerText = sbMonate.Value
                nodRoot.AppendChild(nodBBGMonate)
                nodKVSatz = NewDocument.CreateElement("KV-Satz")
                nodKVSatz.InnerText = sbKV.Value
                nodRoot.AppendChild(nodKVSatz)
                nodGleitzone = NewDocument.CreateElement("Gleitzone")
                If chkMinijob800.Checked = True Then
                    nodGleitzone.InnerText = "Ja"
                Else
                    nodGleitzone.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodGleitzone)
                nodGleitzoneGültigkeit = NewDocument.CreateElement("GleitzoneGültigkeit")
                If rbMinijob800alle.Checked Then nodGleitzoneGültigkeit.InnerText = "alle SV-Zweige"
                If rbMinijob800ohneRV.Checked Then nodGleitzoneGültigkeit.InnerText = "ohne RV"
                nodRoot.AppendChild(nodGleitzoneGültigkeit)
                nodLohnsteuer = NewDocument.CreateElement("Lohnsteuer")
                If chkLohnsteuer.Checked = True Then
                    nodLohnsteuer.InnerText = "Ja"
                Else
                    nodLohnsteuer.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodLohnsteuer)
                nodSteuerklasse = NewDocument.CreateElement("Steuerklasse")
                nodSteuerklasse.InnerText = cbStKl.SelectedItem
                nodRoot.AppendChild(nodSteuerklasse)
                nodKirchensteuer = NewDocument.CreateElement("Kirchensteuer")
                If chkKiSt.Checked = True Then
                    nodKirchensteuer.InnerText = "Ja"
                Else
                    nodKirchensteuer.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodKirchensteuer)
                nodKirchensteuersatz = NewDocument.CreateElement("Kirchensteuersatz")
                If rbKiSt8.Checked Then nodKirchensteuersatz.InnerText = "8"
                If rbKiSt9.Checked Then nodKirchensteuersatz.InnerText = "9"
                nodRoot.AppendChild(nodKirchensteuersatz)
                nodSolidaritätszuschlag = NewDocument.CreateElement("Solidaritätszuschlag")
                If chkSolZ.Checked = True Then
                    nodSolidaritätszuschlag.InnerText = "Ja"
                Else
                    nodSolidaritätszuschlag.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodSolidaritätszuschlag)
                nodRentenversicherung = NewDocument.CreateElement("Rentenversicherung")
                If chkRentenV.Checked = True Then
                    nodRentenversicherung.InnerText = "Ja"
                Else
                    nodRentenversicherung.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodRentenversicherung)
                nodArbeitslosenversicherung = NewDocument.CreateElement("Arbeitslosenversicherung")
                If chkALU.Checked = True Then
                    nodArbeitslosenversicherung.InnerText = "Ja"
                Else
                    nodArbeitslosenversicherung.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodArbeitslosenversicherung)
                nodPflegeversicherung = NewDocument.CreateElement("Pflegeversicherung")
                If chkPflegeV.Checked = True Then
                    nodPflegeversicherung.InnerText = "Ja"
                Else
                    nodPflegeversicherung.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodPflegeversicherung)
                nodPV_Satz = NewDocument.CreateElement("PV-Satz")
                ' The care-insurance rate is written as fixed strings with a decimal comma,
                ' independent of the culture used for the numeric values above.
                If rbPVSatz1.Checked Then nodPV_Satz.InnerText = "1,7"
                If rbPVSatz2.Checked Then nodPV_Satz.InnerText = "1,95"
                nodRoot.AppendChild(nodPV_Satz)
                nodKrankenversicherung = NewDocument.CreateElement("Krankenversicherung")
                If chkKrankenV.Checked = True Then
                    nodKrankenversicherung.InnerText = "Ja"
                Else
                    nodKrankenversicherung.InnerText = "Nein"
                End If
                nodRoot.AppendChild(nodKrankenversicherung)
                nodAuswahlZielbetrag = NewDocument.CreateElement("AuswahlZielbetrag")
                ' The target choice is stored as the button caption rather than as a fixed word;
                ' see the matching comparison in upLesenXml.
                If rbNettogratifikation.Checked Then nodAuswahlZielbetrag.InnerText = rbNettogratifikation.Text
                If rbGratifikationsaufwand.Checked Then nodAuswahlZielbetrag.InnerText = rbGratifikationsaufwand.Text
                nodRoot.AppendChild(nodAuswahlZielbetrag)
                nodZielbetrag = NewDocument.CreateElement("Zielbetrag")
                nodZielbetrag.InnerText = itxtZielbetrag.Text
                nodRoot.AppendChild(nodZielbetrag)
                nodVerbeitragtesEntgelt = NewDocument.CreateElement("VerbeitragtesEntgelt")
                nodVerbeitragtesEntgelt.InnerText = itxtVerbeitragtesEntgelt.Text
                nodRoot.AppendChild(nodVerbeitragtesEntgelt)
            End With
            ' The record is appended under the existing root, giving root, then frmGratifikation,
            ' then one element per setting.
            NewDocument.DocumentElement.AppendChild(nodRoot)   'Das neue Element wird an das alte DocumentElement angehängt
            NewDocument.Save(strPfad)                        'Das neue Dokument wird gespeichert
        End Try
    End Sub
    ''' <summary>
    ''' Restores only two program-wide defaults, the contribution base and the church-tax rate, from
    ''' EinstellungenGratifikation.xml under root, using the same "//Tag" lookup as upLesenXml.
    ''' Every path that reaches the end, successful or not, leaves tax class "I" selected: the two
    ''' early Exit Sub branches set it themselves, and the others reach the assignment after End
    ''' Try.
    ''' </summary>
    Public Overrides Sub uplesenxmlStandard()
        Dim strPfad As String
        Dim objXmlDocument As XmlDocument
        strPfad = root & "\EinstellungenGratifikation.xml"
        objXmlDocument = New XmlDocument
        objXmlDocument.XmlResolver = Nothing
        Try
            objXmlDocument.Load(strPfad)
            cbBundesländer.SelectedItem = objXmlDocument.SelectSingleNode("//Bemessungsgrundlage").InnerText
            If objXmlDocument.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If objXmlDocument.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True
        Catch excDirectoryNotFoundException As System.IO.DirectoryNotFoundException
            ' Creates root itself, since the settings file sits directly in it; the form defaults
            ' are then applied and the method returns.
            Directory.CreateDirectory(root)
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
            Exit Sub
        Catch exc As System.IO.FileNotFoundException
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
            Exit Sub
        Catch exc As Exception
            rbMaxjahr.Checked = True
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedItem = "alte Bundesländer"
        End Try
        ' Reached after a successful load or after the general Catch; it sets tax class "I" even
        ' though the settings file holds no tax class.
        cbStKl.SelectedItem = "I"
    End Sub
    ''' <summary>
    ''' Saves the two default settings to root\EinstellungenGratifikation.xml with the same
    ''' truncate-then-append pattern as upSpeichernXml, again creating root if it is missing.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()
        Dim strPfad As String
        Dim objfilestrWriter As StreamWriter
        Dim objTextWriter As XmlTextWriter
        strPfad = root & "\EinstellungenGratifikation.xml"

        Try
            objfilestrWriter = New StreamWriter(strPfad)
            objTextWriter = New XmlTextWriter(objfilestrWriter)
            objTextWriter.WriteStartDocument()
            'Die Root-Elemete werden in den Writer geschrieben
            objTextWriter.WriteStartElement(ProgrammnameSpeichern)
            'Die End-Elements werden in den Writer geschrieben
            objTextWriter.WriteEndElement()
            objTextWriter.WriteEndDocument()
            objTextWriter.Close()
        Catch excDirectoryNotFoundException As System.IO.DirectoryNotFoundException
            Directory.CreateDirectory(root)
            objfilestrWriter = New StreamWriter(strPfad)
            objTextWriter = New XmlTextWriter(objfilestrWriter)
            objTextWriter.WriteStartDocument()
            'Die Root-Elemete werden in den Writer geschrieben
            objTextWriter.WriteStartElement(ProgrammnameSpeichern)
            'Die End-Elements werden in den Writer geschrieben
            objTextWriter.WriteEndElement()
            objTextWriter.WriteEndDocument()
            objTextWriter.Close()
        Finally

            Dim NewDocument As New XmlDocument
            Dim nodRoot As XmlElement
            Dim nodBundesländer As XmlElement
            Dim nodKirchensteuersatz As XmlElement
            NewDocument.XmlResolver = Nothing
            Call NewDocument.Load(strPfad)                     'Dem Document das aktuelle Document zuweisen

            ' The record keeps the frmGratifikation element name, and its two tags match those
            ' that uplesenxmlStandard queries.
            nodRoot = NewDocument.CreateElement("frmGratifikation")
            With nodRoot
                nodBundesländer = NewDocument.CreateElement("Bemessungsgrundlage")
                nodBundesländer.InnerText = cbBundesländer.SelectedItem
                nodRoot.AppendChild(nodBundesländer)
                nodKirchensteuersatz = NewDocument.CreateElement("Kirchensteuersatz")
                If rbKiSt8.Checked Then nodKirchensteuersatz.InnerText = "8"
                If rbKiSt9.Checked Then nodKirchensteuersatz.InnerText = "9"
                nodRoot.AppendChild(nodKirchensteuersatz)
            End With
            NewDocument.DocumentElement.AppendChild(nodRoot)   'Das neue Element wird an das alte DocumentElement angehängt
            NewDocument.Save(strPfad)                        'Das neue Dokument wird gespeichert

        End Try
    End Sub
    Private Sub frmGratifikation_Activated(
        ByVal sender As Object,
        ByVal e As System.EventArgs) Handles Me.Activated
        ' Recalculates each time the form becomes the active window, whether or not any input
        ' changed.
        NettoAusgabe()
    End Sub
    Private Sub frmGratifikation_KeyDown(
        ByVal sender As Object,
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space triggers upZurücksetzen; And combines the two Boolean results here, because
        ' the comparison binds first.
        If e.Alt And e.KeyCode = Keys.Space Then upZurücksetzen()
    End Sub
    Private Sub frmGratifikation_KeyPress(
            ByVal sender As Object,
            ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A plain space clears the four amount fields and resets the deduction switches: age
        ' relief off; Gleitzone on for all branches; wage tax, solidarity surcharge, church tax,
        ' pension, unemployment and care insurance on; first care-insurance rate selected. Each
        ' control whose value actually changes fires its own handler, so NettoAusgabe or
        ' BruttoAusgabe runs once per change before focus returns to the gross wage.
        If e.KeyChar = " " Then
            itxtZielbetrag.Text = ""
            itxtBrutto.Text = ""
            itxtBruttoSonst.Text = ""
            itxtVerbeitragtesEntgelt.Text = ""
            chkAltersEB.Checked = False
            chkMinijob800.Checked = True
            rbMinijob800alle.Checked = True
            chkLohnsteuer.Checked = True
            chkSolZ.Checked = True
            chkKiSt.Checked = True
            chkRentenV.Checked = True
            chkALU.Checked = True
            chkPflegeV.Checked = True
            rbPVSatz1.Checked = True
            itxtBrutto.Focus()
        End If
    End Sub
    Private Sub frmGratifikation_Load(
            ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title combines Programmname and Verlagsname; Menü then sets up the menu for this
        ' form.
        Text = "Gratifikation 2008 und 2009 - " & Programmname & " " & 2016 & " - " & Verlagsname
        Call Menü(Me)
        ' These captions are the texts that upSpeichernXml stores as the year and that upLesenXml
        ' compares with 2009 and 2008.
        rbMaxjahr.Text = "2009"
        rbMaxjahr.Checked = True
        rbMaxjahrkleiner1.Text = "2008"
        'Masken-Defaults
        sbAltersEB2006Jahr.Maximum = 2009
        sbAltersEB2006Jahr.Value = 2009
        ' The KV rate starts at BeitragssatzKV(2009); the half-year handlers overwrite it later
        ' when JAHR is 2009.
        sbKV.Value = BeitragssatzKV(2009)
        itxtBrutto.Focus()

    End Sub
    Private Sub itxtBrutto_TextChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles itxtBrutto.TextChanged
        ' The wage, year, tax and insurance inputs in this block all call NettoAusgabe on every
        ' change, including each keystroke in the text fields.
        NettoAusgabe()
    End Sub
    ''' <summary>
    ''' There is no handler for rbMaxjahr. When both year buttons share a group, switching in either
    ''' direction also changes this button's Checked state, so this one handler covers both
    ''' directions.
    ''' </summary>
    Private Sub rbMaxjahrkleiner1_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbMaxjahrkleiner1.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub rbSonstBez_CheckedChanged(
        ByVal sender As Object,
        ByVal e As System.EventArgs) Handles rbSonstBez.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub rbVergütung_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbVergütung.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub itxtBruttoSonst_TextChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles itxtBruttoSonst.TextChanged
        NettoAusgabe()
    End Sub
    Private Sub rbAllgemeine_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbAllgemeine.CheckedChanged
        NettoAusgabe()

    End Sub
    Private Sub rbBesondere_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbBesondere.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkAltersEB_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles chkAltersEB.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub sbAltersEB2006Jahr_ValueChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles sbAltersEB2006Jahr.ValueChanged
        NettoAusgabe()
    End Sub
    Private Sub cbBundesländer_SelectedIndexChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles cbBundesländer.SelectedIndexChanged
        NettoAusgabe()
    End Sub
    Private Sub sbMonate_ValueChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles sbMonate.ValueChanged
        NettoAusgabe()
    End Sub
    Private Sub sbKV_ValueChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles sbKV.ValueChanged
        NettoAusgabe()
    End Sub
    Private Sub chkMinijob800_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles chkMinijob800.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub rbMinijob800alle_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbMinijob800alle.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub rbMinijob800ohneRV_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbMinijob800ohneRV.CheckedChanged
        NettoAusgabe()
    End Sub

    Private Sub chkLohnsteuer_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkLohnsteuer.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub cbStKl_SelectedIndexChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles cbStKl.SelectedIndexChanged
        NettoAusgabe()
    End Sub
    Private Sub chkSolZ_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkSolZ.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkKiSt_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkKiSt.CheckedChanged
        NettoAusgabe()
    End Sub
    ''' <summary>
    ''' When both church-tax rate buttons share a group, switching the rate fires NettoAusgabe
    ''' twice: once for the button losing the check and once for the button gaining it.
    ''' </summary>
    Private Sub rbKiSt8_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbKiSt8.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub rbKiSt9_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbKiSt9.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkRentenV_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkRentenV.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkALU_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkALU.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkPflegeV_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkPflegeV.CheckedChanged
        NettoAusgabe()

    End Sub
    Private Sub rbPVSatz1_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbPVSatz1.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub rbPVSatz2_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbPVSatz2.CheckedChanged
        NettoAusgabe()
    End Sub
    Private Sub chkKrankenV_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles chkKrankenV.CheckedChanged
        NettoAusgabe()
    End Sub
    ''' <summary>
    ''' The target-amount group calls BruttoAusgabe instead of NettoAusgabe, then puts the cursor
    ''' into the target field.
    ''' </summary>
    Private Sub rbNettogratifikation_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbNettogratifikation.CheckedChanged
        BruttoAusgabe()
        itxtZielbetrag.Focus()
    End Sub
    Private Sub rbGratifikationsaufwand_CheckedChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles rbGratifikationsaufwand.CheckedChanged
        BruttoAusgabe()
        itxtZielbetrag.Focus()
    End Sub
    Private Sub itxtZielbetrag_KeyPress(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles itxtZielbetrag.KeyPress
        ' KeyPress fires before the typed character changes the text, so starter is already False
        ' when itxtZielbetrag_TextChanged runs BruttoAusgabe for that character.
        starter = False
    End Sub
    Private Sub itxtZielbetrag_TextChanged(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles itxtZielbetrag.TextChanged
        ' Also runs when the text is set by code, for example from upLesenXml or the space-key
        ' reset, with starter left as it was.
        BruttoAusgabe()

    End Sub
    Private Sub cmdBerechnen_Click(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.EventArgs) Handles cmdBerechnen.Click
        ' Explicit calculation: clears starter and runs BruttoAusgabe even if no input changed.
        starter = False
        BruttoAusgabe()
    End Sub

    Private Sub rbGratifikationsaufwand_MouseDown(
            ByVal sender As Object,
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbGratifikationsaufwand.MouseDown
        ' MouseDown comes before the click that checks the button, so starter is already False by
        ' the time the CheckedChanged handler calls BruttoAusgabe.
        starter = False

    End Sub

    Private Sub rbNettogratifikation_MouseDown(
            ByVal eventSender As Object,
            ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rbNettogratifikation.MouseDown
        starter = False
    End Sub

    Private Sub rbHj1_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbHj1.CheckedChanged
        ' When JAHR is 2009, the first half-year sets the KV rate to 14.6; the assignment fires
        ' sbKV_ValueChanged, so NettoAusgabe can run twice. The rate is set whenever this button's
        ' state changes, whether it becomes checked or unchecked; for any other JAHR the rate is
        ' left untouched.
        If JAHR = 2009 Then sbKV.Value = 14.6
        NettoAusgabe()
    End Sub

    Private Sub rbHj2_CheckedChanged(
            ByVal sender As Object,
            ByVal e As System.EventArgs) Handles rbHj2.CheckedChanged
        ' Second half-year counterpart: sets the rate to 14 when JAHR is 2009 and otherwise leaves
        ' it as it is.
        If JAHR = 2009 Then sbKV.Value = 14
        NettoAusgabe()
    End Sub

End Class
