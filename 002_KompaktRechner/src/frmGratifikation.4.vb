' Reverses the payroll calculation for a gratuity and keeps the form's inputs on disk. When a
' target amount is entered, BruttoAusgabe picks a search by the selected target kind. The search
' rewrites itxtBrutto, calls NettoAusgabe and reads the resulting figures back until they match
' the target. Every input is saved to and restored from an XML file at PfadMerker, and Bundesland
' and church tax rate also go to a separate defaults file under root. The readers find elements
' with "//Name" queries, so element order in the files does not matter, and upLesenXml sets
' starter to True, which makes BruttoAusgabe return at once.
Partial Public Class frmGratifikation
    Inherits Standartformular

    ''' <summary>
    ''' Searches for the gross amount whose calculated gratuity costs equal itxtZielbetrag. After
    ''' each NettoAusgabe call it reads the result back from txtGratifikationskosten, so the search
    ''' depends on that call refreshing the field from the gross value just written into itxtBrutto.
    ''' </summary>
    Private Sub upVonGratifikationskosten()

        ' Brutto für einen Wunsch-Gratifikationskosten-Betrag herausfinden

        Ziel = BETRAG(itxtZielbetrag.Text)
        ' The one-cent neighbours of the target tell the coarse loop when to hand over to the
        ' cent-wise correction below. Without them, a result that keeps landing a cent above or
        ' below would run all 200 rounds.
        ZielPlus = Ziel + 0.01
        ZielMinus = Ziel - 0.01

        ' The target itself is the first guess for gross. It is formatted to two decimals because
        ' every later step parses the text field again rather than keeping a number.
        itxtBrutto.Text = Format(BETRAG(Ziel), "0.00")
        NettoAusgabe()

        ' Coarse search: each round shifts gross by the whole gap between the target and the
        ' current costs. For example, with target 100.00, gross 100.00 and resulting costs 120.00,
        ' Diff is -20.00 and gross becomes 80.00; the next round corrects by whatever gap remains.
        ' At most 200 rounds run, and if none hits the target or a neighbouring cent, the last
        ' guess stays in the field.
        For Z = 1 To 200
            Dim Diff = Ziel - BETRAG(txtGratifikationskosten.Text)
            itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + Diff, "0.00")
            NettoAusgabe()
            ' An exact hit ends the whole method and skips both cent loops.
            If BETRAG(txtGratifikationskosten.Text) = Ziel Then
                Exit Sub
            End If
            ' Landing one cent off leaves the loop. Full-gap steps can keep jumping across the
            ' target when the costs do not move cent for cent with gross.
            If BETRAG(txtGratifikationskosten.Text) = ZielPlus Or BETRAG(txtGratifikationskosten.Text) = ZielMinus Then
                Exit For
            End If
        Next

        ' 0,01-Schleife
        ' Brutto Pfennigweise entweder runter oder rauf fahren, damit auch alle Cent-Beträge
        ' gefunden werden, auf die ein Brutto-Betrag zu schlecht auf- oder absteigt

        If BETRAG(txtGratifikationskosten.Text) = ZielMinus Then
            ' Costs are one cent low, so gross is raised a cent at a time, up to seven times. The
            ' method ends as soon as costs are no longer below Ziel, so costs can finish a cent or
            ' more above Ziel when no gross produces it exactly.
            For A = 1 To 7
                If BETRAG(txtGratifikationskosten.Text) < Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) + 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit Sub
                End If
            Next
        End If

        ' Mirror case for costs one cent high: gross is lowered cent-wise up to seven times until
        ' costs are no longer above Ziel. Costs equal ZielPlus here only when the block above was
        ' skipped, because that block either leaves the method or ends with costs still below
        ' Ziel.
        If BETRAG(txtGratifikationskosten.Text) = ZielPlus Then
            For A = 1 To 7
                If BETRAG(txtGratifikationskosten.Text) > Ziel Then
                    itxtBrutto.Text = Format(BETRAG(itxtBrutto.Text) - 0.01, "0.00")
                    NettoAusgabe()
                Else
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Dispatches the reverse calculation for the selected target kind. While starter is True it
    ''' does nothing, so loading a saved file cannot start a search.
    ''' </summary>
    Private Sub BruttoAusgabe()

        ' Brutto wird ausgegeben nach Eingabe eines Zielbetrags

        If starter = True Then Exit Sub

        ' An empty target clears gross and skips both searches.
        If itxtZielbetrag.Text = "" Then
            itxtBrutto.Text = ""
            Exit Sub
        End If

        ' The two checks run independently. With exclusive radio buttons, normally just one search
        ' starts.
        If rbNettogratifikation.Checked = True Then upVonNetto()

        If rbGratifikationsaufwand.Checked = True Then upVonGratifikationskosten()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then puts the inputs back to the defaults: year MaxJahr, 12 months,
    ''' tax class I, all deductions on, net gratuity as target kind, and the first entry of both
    ''' combo boxes. NettoAusgabe at the end recomputes the results from these defaults.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()

        Dim antwort = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo,
                             Programmname)
        ' Answering No leaves the form untouched.
        If antwort = MsgBoxResult.No Then Exit Sub

        itxtBrutto.Text = ""
        itxtVerbeitragtesEntgelt.Text = ""
        itxtBruttoSonst.Text = ""
        sbAltersEB2006Jahr.Value = MaxJahr
        itxtZielbetrag.Text = ""
        sbMonate.Value = 12
        cbStKl.SelectedItem = "I"
        rbNettogratifikation.Checked = True
        chkAltersEB.Checked = False
        chkLohnsteuer.Checked = True
        chkKiSt.Checked = True
        chkSolZ.Checked = True
        chkRentenV.Checked = True
        chkALU.Checked = True
        chkPflegeV.Checked = True
        rbPVSatz1.Checked = True
        chkKrankenV.Checked = True
        itxtKVZ.Text = ""
        chkMinijob800.Checked = True
        rbMinijob800alle.Checked = True
        rbSonstBez.Checked = True
        lblStatus.Text = ""
        rbPVSatz1.Checked = True
        cbBundesländer.SelectedIndex = 0
        cbKrankenversicherung.SelectedIndex = 0
        rbRVGesetzlich.Checked = True
        itxtKV.Text = ""
        rbMaxjahr.Checked = True
        itxtBrutto.Focus()
        NettoAusgabe()

    End Sub

    ''' <summary>
    ''' Restores the full form state from the file at PfadMerker, one "//Name" query per field. A
    ''' missing element makes InnerText throw, which jumps to the general Catch. Fields read before
    ''' that point keep their loaded values, and the fallback defaults are applied on top.
    ''' </summary>
    Public Overrides Sub upLesenXml()

        ' While this flag stays True, BruttoAusgabe returns immediately, so the many control
        ' changes made during loading do not each start a gross search.
        starter = True
        Dim Pfad = PfadMerker
        Dim Dokument As Xml.XmlDocument = New Xml.XmlDocument
        ' Without an XmlResolver, loading does not fetch external resources that the file might
        ' reference.
        Dokument.XmlResolver = Nothing
        Try
            Dokument.Load(Pfad)

            itxtBrutto.Text = Dokument.SelectSingleNode("//Bruttolohn").InnerText
            ' Jahr is compared as a number. MaxJahr and 2015 select the matching radio button, and
            ' any other year leaves the current choice.
            If BETRAG(Dokument.SelectSingleNode("//Jahr").InnerText) = MaxJahr Then
                rbMaxjahr.Checked = True
            End If
            If BETRAG(Dokument.SelectSingleNode("//Jahr").InnerText) = 2015 Then
                rbMaxjahrkleiner1.Checked = True
            End If
            ' Text values must match the exact strings upSpeichernXml writes; unmatched text
            ' changes nothing.
            If Dokument.SelectSingleNode("//Gratifikationsart").InnerText = "Sonstiger Bezug" Then
                rbSonstBez.Checked = True
            End If
            If Dokument.SelectSingleNode("//Gratifikationsart").InnerText = "Vergütung für mehrjährige Tätigkeit" Then
                rbVergütung.Checked = True
            End If
            itxtBruttoSonst.Text = Dokument.SelectSingleNode("//BruttoSonst").InnerText
            ' Each Ja/Nein pair sets the checkbox explicitly, and any other value keeps the
            ' checkbox's current state.
            If Dokument.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Ja" Then chkAltersEB.Checked = True
            If Dokument.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Nein" Then chkAltersEB.Checked = False
            ' The text is assigned to Value through implicit conversion. A value that cannot be
            ' converted or accepted throws and sends control to the general Catch, so later fields
            ' are not read.
            sbAltersEB2006Jahr.Value = Dokument.SelectSingleNode("//AltersentlastungsbetragJahr").InnerText
            cbBundesländer.SelectedItem = Dokument.SelectSingleNode("//Bundesland").InnerText
            ' Any text other than the statutory button's caption selects private pension
            ' insurance.
            If Dokument.SelectSingleNode("//Rentenversicherung").InnerText = rbRVGesetzlich.Text Then
                rbRVGesetzlich.Checked = True
            Else
                rbRVPrivat.Checked = True
            End If
            cbKrankenversicherung.SelectedItem = Dokument.SelectSingleNode("//Krankenversicherung").InnerText
            itxtKV.Text = Dokument.SelectSingleNode("//BeiträgeKrankenversicherung").InnerText
            sbMonate.Value = Dokument.SelectSingleNode("//BBGMonate").InnerText
            If Dokument.SelectSingleNode("//Gleitzone").InnerText = "Ja" Then chkMinijob800.Checked = True
            If Dokument.SelectSingleNode("//Gleitzone").InnerText = "Nein" Then chkMinijob800.Checked = False
            If Dokument.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "alle SV-Zweige" Then rbMinijob800alle.Checked = True
            If Dokument.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "ohne RV" Then rbMinijob800ohneRV.Checked = True
            If Dokument.SelectSingleNode("//CheckLohnsteuer").InnerText = "Ja" Then chkLohnsteuer.Checked = True
            If Dokument.SelectSingleNode("//CheckLohnsteuer").InnerText = "Nein" Then chkLohnsteuer.Checked = False
            cbStKl.SelectedItem = Dokument.SelectSingleNode("//Steuerklasse").InnerText
            If Dokument.SelectSingleNode("//CheckKirchensteuer").InnerText = "Ja" Then chkKiSt.Checked = True
            If Dokument.SelectSingleNode("//CheckKirchensteuer").InnerText = "Nein" Then chkKiSt.Checked = False
            If Dokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If Dokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True
            If Dokument.SelectSingleNode("//CheckSolidaritätszuschlag").InnerText = "Ja" Then chkSolZ.Checked = True
            If Dokument.SelectSingleNode("//CheckSolidaritätszuschlag").InnerText = "Nein" Then chkSolZ.Checked = False
            If Dokument.SelectSingleNode("//CheckRentenversicherung").InnerText = "Ja" Then chkRentenV.Checked = True
            If Dokument.SelectSingleNode("//CheckRentenversicherung").InnerText = "Nein" Then chkRentenV.Checked = False
            If Dokument.SelectSingleNode("//CheckArbeitslosenversicherung").InnerText = "Ja" Then chkALU.Checked = True
            If Dokument.SelectSingleNode("//CheckArbeitslosenversicherung").InnerText = "Nein" Then chkALU.Checked = False
            If Dokument.SelectSingleNode("//CheckPflegeversicherung").InnerText = "Ja" Then chkPflegeV.Checked = True
            If Dokument.SelectSingleNode("//CheckPflegeversicherung").InnerText = "Nein" Then chkPflegeV.Checked = False
            ' PV-Satz stores the radio button's own caption, so renaming rbPVSatz1 or rbPVSatz2
            ' stops older files from matching.
            If Dokument.SelectSingleNode("//PV-Satz").InnerText = rbPVSatz1.Text Then rbPVSatz1.Checked = True
            If Dokument.SelectSingleNode("//PV-Satz").InnerText = rbPVSatz2.Text Then rbPVSatz2.Checked = True
            If Dokument.SelectSingleNode("//CheckKrankenversicherung").InnerText = "Ja" Then chkKrankenV.Checked = True
            If Dokument.SelectSingleNode("//CheckKrankenversicherung").InnerText = "Nein" Then chkKrankenV.Checked = False
            ' Target kind is compared with fixed strings, while upSpeichernXml writes the radio
            ' buttons' captions. The two match only while those captions read exactly so.
            If Dokument.SelectSingleNode("//AuswahlZielbetrag").InnerText = "Nettogratifikation" Then rbNettogratifikation.Checked = True
            If Dokument.SelectSingleNode("//AuswahlZielbetrag").InnerText = "Gratifikationsaufwand" Then rbGratifikationsaufwand.Checked = True
            itxtZielbetrag.Text = Dokument.SelectSingleNode("//Zielbetrag").InnerText
            txtFaktor.Text = Dokument.SelectSingleNode("//Faktor").InnerText
            itxtVerbeitragtesEntgelt.Text = Dokument.SelectSingleNode("//VerbeitragtesEntgelt").InnerText
            itxtKVZ.Text = Dokument.SelectSingleNode("//KV-Zusatzbeitrag").InnerText

        Catch Fehler As IO.DirectoryNotFoundException

            ' The folder is missing, so it is created for a later save, and the same defaults as
            ' for a missing file are applied.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Pfad))
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0
            cbKrankenversicherung.SelectedIndex = 0

        Catch Fehler As IO.FileNotFoundException

            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0
            cbKrankenversicherung.SelectedIndex = 0

        Catch Fehler As Exception

            ' Any other failure, such as a malformed file or a missing element, applies the
            ' defaults after whatever fields were already read.
            cbStKl.SelectedItem = "I"
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0
            cbKrankenversicherung.SelectedIndex = 0

        End Try

    End Sub

    ''' <summary>
    ''' Writes the whole form to PfadMerker in two passes. The first pass writes a fresh document
    ''' holding only an empty root named ProgrammnameSpeichern, which replaces any earlier content.
    ''' In Finally that file is reloaded, and one frmGratifikation element with a child per input is
    ''' appended and saved.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()

        Dim Pfad = PfadMerker
        Dim DateiStream As IO.StreamWriter
        Dim xmlWriter As Xml.XmlTextWriter
        Try

            DateiStream = New IO.StreamWriter(Pfad)
            xmlWriter = New Xml.XmlTextWriter(DateiStream)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()

        Catch Fehler As IO.DirectoryNotFoundException

            ' The writer failed because the folder is missing, so the folder is created and the
            ' empty document is written again.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Pfad))
            DateiStream = New IO.StreamWriter(Pfad)
            xmlWriter = New Xml.XmlTextWriter(DateiStream)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()

        Finally

            ' Finally runs after either branch. The reload needs the root element written above,
            ' because DocumentElement must exist for the append.
            Dim xmlDoc As New Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(Pfad)
            Dim ElementWurzel As Xml.XmlElement = xmlDoc.CreateElement("frmGratifikation")
            With ElementWurzel

                Dim ElementBruttolohn As Xml.XmlElement = xmlDoc.CreateElement("Bruttolohn")
                ElementBruttolohn.InnerText = itxtBrutto.Text
                ElementWurzel.AppendChild(ElementBruttolohn)

                Dim ElementJahr As Xml.XmlElement = xmlDoc.CreateElement("Jahr")
                ' Jahr holds the checked radio button's caption, which the Load handler sets to
                ' MaxJahr or 2015. If neither is checked, the element stays empty.
                If rbMaxjahr.Checked = True Then
                    ElementJahr.InnerText = rbMaxjahr.Text
                End If
                If rbMaxjahrkleiner1.Checked = True Then
                    ElementJahr.InnerText = rbMaxjahrkleiner1.Text
                End If
                ElementWurzel.AppendChild(ElementJahr)

                Dim ElementGratifikationart As Xml.XmlElement = xmlDoc.CreateElement("Gratifikationsart")
                If rbSonstBez.Checked = True Then
                    ElementGratifikationart.InnerText = "Sonstiger Bezug"
                End If
                If rbVergütung.Checked = True Then
                    ElementGratifikationart.InnerText = "Vergütung für mehrjährige Tätigkeit"
                End If
                ElementWurzel.AppendChild(ElementGratifikationart)

                Dim ElementBruttoSonst As Xml.XmlElement = xmlDoc.CreateElement("BruttoSonst")
                ElementBruttoSonst.InnerText = itxtBruttoSonst.Text
                ElementWurzel.AppendChild(ElementBruttoSonst)

                Dim ElementVerbeitragtesEntgelt As Xml.XmlElement = xmlDoc.CreateElement("VerbeitragtesEntgelt")
                ElementVerbeitragtesEntgelt.InnerText = itxtVerbeitragtesEntgelt.Text
                ElementWurzel.AppendChild(ElementVerbeitragtesEntgelt)

                Dim ElementAltersEB As Xml.XmlElement = xmlDoc.CreateElement("Altersentlastungsbetrag")
                If chkAltersEB.Checked = True Then
                    ElementAltersEB.InnerText = "Ja"
                Else
                    ElementAltersEB.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementAltersEB)

                Dim ElementAltersEBJahr As Xml.XmlElement = xmlDoc.CreateElement("AltersentlastungsbetragJahr")
                ' Numeric values are stored through implicit conversion to text, and upLesenXml
                ' converts them back.
                ElementAltersEBJahr.InnerText = sbAltersEB2006Jahr.Value
                ElementWurzel.AppendChild(ElementAltersEBJahr)

                Dim ElementBundesland As Xml.XmlElement = xmlDoc.CreateElement("Bundesland")
                ElementBundesland.InnerText = cbBundesländer.SelectedItem
                ElementWurzel.AppendChild(ElementBundesland)

                Dim ElementRVKV As Xml.XmlElement = xmlDoc.CreateElement("Rentenversicherung")
                If rbRVGesetzlich.Checked = True Then
                    ElementRVKV.InnerText = rbRVGesetzlich.Text
                Else
                    ElementRVKV.InnerText = rbRVPrivat.Text
                End If
                ElementWurzel.AppendChild(ElementRVKV)

                Dim ElementKV As Xml.XmlElement = xmlDoc.CreateElement("Krankenversicherung")
                ' Convert.ToString turns a missing selection into an empty string instead of
                ' throwing.
                ElementKV.InnerText = Convert.ToString(cbKrankenversicherung.SelectedItem)
                ElementWurzel.AppendChild(ElementKV)

                Dim ElementKVZ As Xml.XmlElement = xmlDoc.CreateElement("KV-Zusatzbeitrag")
                ElementKVZ.InnerText = itxtKVZ.Text
                ElementWurzel.AppendChild(ElementKVZ)

                Dim ElementBeiträgeKrankenversicherung As Xml.XmlElement = xmlDoc.CreateElement("BeiträgeKrankenversicherung")
                ElementBeiträgeKrankenversicherung.InnerText = itxtKV.Text
                ElementWurzel.AppendChild(ElementBeiträgeKrankenversicherung)

                Dim ElementBBGMonate As Xml.XmlElement = xmlDoc.CreateElement("BBGMonate")
                ElementBBGMonate.InnerText = sbMonate.Value
                ElementWurzel.AppendChild(ElementBBGMonate)

                Dim ElementGleitzone As Xml.XmlElement = xmlDoc.CreateElement("Gleitzone")
                If chkMinijob800.Checked = True Then
                    ElementGleitzone.InnerText = "Ja"
                Else
                    ElementGleitzone.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementGleitzone)

                Dim ElementGleitzoneGültigkeit As Xml.XmlElement = xmlDoc.CreateElement("GleitzoneGültigkeit")
                If rbMinijob800alle.Checked = True Then
                    ElementGleitzoneGültigkeit.InnerText = "alle SV-Zweige"
                End If
                If rbMinijob800ohneRV.Checked = True Then
                    ElementGleitzoneGültigkeit.InnerText = "ohne RV"
                End If
                ElementWurzel.AppendChild(ElementGleitzoneGültigkeit)

                Dim ElementLohnsteuer As Xml.XmlElement = xmlDoc.CreateElement("CheckLohnsteuer")
                If chkLohnsteuer.Checked = True Then
                    ElementLohnsteuer.InnerText = "Ja"
                Else
                    ElementLohnsteuer.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementLohnsteuer)

                Dim ElementStKl As Xml.XmlElement = xmlDoc.CreateElement("Steuerklasse")
                ElementStKl.InnerText = cbStKl.SelectedItem
                ElementWurzel.AppendChild(ElementStKl)

                Dim ElementKirchensteuer As Xml.XmlElement = xmlDoc.CreateElement("CheckKirchensteuer")
                If chkKiSt.Checked = True Then
                    ElementKirchensteuer.InnerText = "Ja"
                Else
                    ElementKirchensteuer.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementKirchensteuer)

                Dim ElementKiStSatz As Xml.XmlElement = xmlDoc.CreateElement("Kirchensteuersatz")
                If rbKiSt8.Checked = True Then
                    ElementKiStSatz.InnerText = "8"
                End If
                If rbKiSt9.Checked = True Then
                    ElementKiStSatz.InnerText = "9"
                End If
                ElementWurzel.AppendChild(ElementKiStSatz)

                Dim ElementSoliZuschlag As Xml.XmlElement = xmlDoc.CreateElement("CheckSolidaritätszuschlag")
                If chkSolZ.Checked = True Then
                    ElementSoliZuschlag.InnerText = "Ja"
                Else
                    ElementSoliZuschlag.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementSoliZuschlag)

                Dim ElementRV As Xml.XmlElement = xmlDoc.CreateElement("CheckRentenversicherung")
                If chkRentenV.Checked = True Then
                    ElementRV.InnerText = "Ja"
                Else
                    ElementRV.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementRV)

                Dim ElementArbeitslosenversicherung As Xml.XmlElement = xmlDoc.CreateElement("CheckArbeitslosenversicherung")
                If chkALU.Checked = True Then
                    ElementArbeitslosenversicherung.InnerText = "Ja"
                Else
                    ElementArbeitslosenversicherung.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementArbeitslosenversicherung)

                Dim ElementPV As Xml.XmlElement = xmlDoc.CreateElement("CheckPflegeversicherung")
                If chkPflegeV.Checked = True Then
                    ElementPV.InnerText = "Ja"
                Else
                    ElementPV.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementPV)

                Dim ElementPVSatz As Xml.XmlElement = xmlDoc.CreateElement("PV-Satz")
                If rbPVSatz1.Checked = True Then
                    ElementPVSatz.InnerText = rbPVSatz1.Text
                End If
                If rbPVSatz2.Checked = True Then
                    ElementPVSatz.InnerText = rbPVSatz2.Text
                End If
                ElementWurzel.AppendChild(ElementPVSatz)

                Dim ElementKV2 As Xml.XmlElement = xmlDoc.CreateElement("CheckKrankenversicherung")
                If chkKrankenV.Checked = True Then
                    ElementKV2.InnerText = "Ja"
                Else
                    ElementKV2.InnerText = "Nein"
                End If
                ElementWurzel.AppendChild(ElementKV2)

                Dim ElementNettoZiel As Xml.XmlElement = xmlDoc.CreateElement("AuswahlZielbetrag")
                If rbNettogratifikation.Checked = True Then
                    ElementNettoZiel.InnerText = rbNettogratifikation.Text
                End If
                If rbGratifikationsaufwand.Checked = True Then
                    ElementNettoZiel.InnerText = rbGratifikationsaufwand.Text
                End If
                ElementWurzel.AppendChild(ElementNettoZiel)

                Dim ElementZiel As Xml.XmlElement = xmlDoc.CreateElement("Zielbetrag")
                ElementZiel.InnerText = itxtZielbetrag.Text
                ElementWurzel.AppendChild(ElementZiel)

                Dim ElementFaktor As Xml.XmlElement = xmlDoc.CreateElement("Faktor")
                ElementFaktor.InnerText = txtFaktor.Text
                ElementWurzel.AppendChild(ElementFaktor)

            End With
            ' The new element goes under the root from the first pass, and the save rewrites the
            ' whole file.
            xmlDoc.DocumentElement.AppendChild(ElementWurzel)
            xmlDoc.Save(Pfad)

        End Try

    End Sub

    Public Overrides Sub uplesenxmlStandard()

        Dim Pfad = root + "\EinstellungenGratifikationab2010.xml"

        Dim Dokument As Xml.XmlDocument = New Xml.XmlDocument
        Dokument.XmlResolver = Nothing
        Try
            Dokument.Load(Pfad)

            cbBundesländer.SelectedItem = Dokument.SelectSingleNode("//Bundesland").InnerText
            If Dokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If Dokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True

        Catch Fehler As IO.DirectoryNotFoundException

            ' Creates root so upSpeichernxmlStandard can write there later; Bundesland falls back
            ' to the first entry.
            IO.Directory.CreateDirectory(root)
            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0

        Catch Fehler As IO.FileNotFoundException

            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0

        Catch Fehler As Exception

            rbNettogratifikation.Checked = True
            cbBundesländer.SelectedIndex = 0

        End Try

        ' These lines run after the Try whether or not the file was read, so these two values
        ' never come from the defaults file.
        cbStKl.SelectedItem = "I"
        cbKrankenversicherung.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Same two-pass write as upSpeichernXml, limited to Bundesland and church tax rate and aimed
    ''' at the fixed defaults file under root.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()

        Dim Pfad = root + "\EinstellungenGratifikationab2010.xml"
        Dim DateiStream As IO.StreamWriter
        Dim xmlWriter As Xml.XmlTextWriter
        Try

            DateiStream = New IO.StreamWriter(Pfad)
            xmlWriter = New Xml.XmlTextWriter(DateiStream)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()

        Catch Fehler As IO.DirectoryNotFoundException

            ' Missing root folder: it is created and the empty document is written again before
            ' Finally reloads it.
            IO.Directory.CreateDirectory(root)
            DateiStream = New IO.StreamWriter(Pfad)
            xmlWriter = New Xml.XmlTextWriter(DateiStream)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()

        Finally

            Dim xmlDoc As New Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(Pfad)
            Dim ElementWurzel As Xml.XmlElement = xmlDoc.CreateElement("frmGratifikation")
            With ElementWurzel

                Dim ElementBundesland As Xml.XmlElement = xmlDoc.CreateElement("Bundesland")
                ElementBundesland.InnerText = cbBundesländer.SelectedItem
                ElementWurzel.AppendChild(ElementBundesland)

                Dim ElementKirchensteuersatz As Xml.XmlElement = xmlDoc.CreateElement("Kirchensteuersatz")
                If rbKiSt8.Checked = True Then
                    ElementKirchensteuersatz.InnerText = "8"
                End If
                If rbKiSt9.Checked = True Then
                    ElementKirchensteuersatz.InnerText = "9"
                End If
                ElementWurzel.AppendChild(ElementKirchensteuersatz)

            End With
            xmlDoc.DocumentElement.AppendChild(ElementWurzel)
            xmlDoc.Save(Pfad)

        End Try

    End Sub

    ''' <summary>
    ''' Each time the form becomes active, the results are recalculated from the current inputs.
    ''' </summary>
    Private Sub frmGratifikation_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles Me.Activated

        NettoAusgabe()

    End Sub

    Private Sub frmGratifikation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles Me.KeyDown

        ' Alt+Space triggers the confirmed full reset.
        If e.Alt = True And e.KeyCode = Keys.Space Then
            upZurücksetzen()
        End If

    End Sub

    Private Sub frmGratifikation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Me.KeyPress

        ' A plain space clears the amounts and restores the deduction options without asking.
        ' Unlike upZurücksetzen, it keeps tax class, region, health insurance, year, months and
        ' target kind, and it does not call NettoAusgabe.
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
            itxtKV.Text = ""
            itxtBrutto.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Sets the caption and menu, then prepares the two year radio buttons: rbMaxjahr shows MaxJahr
    ''' and starts selected, and rbMaxjahrkleiner1 shows 2015. These captions are what
    ''' upSpeichernXml stores as Jahr.
    ''' </summary>
    Private Sub frmGratifikation_Load(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) _
                Handles MyBase.Load

        Me.Text = "Gratifikation - " & Programmname & " - " & Verlagsname

        Menü(Me)

        rbMaxjahr.Text = MaxJahr
        rbMaxjahr.Checked = True

        rbMaxjahrkleiner1.Text = 2015

        ' Maximum is set before Value, because a Value above the current Maximum would be
        ' rejected.
        sbAltersEB2006Jahr.Maximum = MaxJahr
        sbAltersEB2006Jahr.Value = MaxJahr

        itxtBrutto.Focus()

    End Sub

End Class
