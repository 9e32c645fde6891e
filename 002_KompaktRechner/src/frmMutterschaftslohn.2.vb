' Computes the daily gap between a normal daily pay base and a reduced pay, together with the
' employer's shares of pension, unemployment, health and care contributions on that gap. It
' projects each figure to a month, a week, a day and the chosen number of days, then sums them.
' Ausgabe reads only form controls and shared parameters and writes every result into text boxes;
' upZurücksetzen resets the inputs and calls it again. upSpeichernXml and upLesenXml store and
' restore all inputs in the file at PfadMerker, while the Standard pair keeps only the state
' selection in a settings file under root. Both save methods first rewrite the file with an empty
' root element and then append one frmMutterschaftslohn element, so each save replaces the earlier
' content.
Imports System.xml
Imports System.IO

Partial Public Class frmMutterschaftslohn
    Inherits Standartformular

    ''' <summary>
    ''' Every figure is worked out per day first, then multiplied by 30 for a month, 7 for a week
    ''' and spTage for the chosen days. Any exception, such as non-numeric text in an entry box,
    ''' ends the method silently, and boxes not yet written keep their previous values.
    ''' </summary>
    Private Sub Ausgabe()
        Try '-------------------------------------------------------------------
            '                      Deklarationen')
            Dim SVPV As Double                    'Beitrag zur Rentenversicherung'
            Dim KVB As Double                    'Beitrag zur Krankenversicherung'
            Dim PVB As Double           'Beitrag zur Pflegeversicherung'

            Dim bBBGRV As Double 'beitragsrechtliche Bruttobeitragsbemessungsgrenze zur Rentenversicherung'
            Dim bBBGKV As Double                    'beitragsrechtliche Bruttobeitragsbemessungsgrenze zur Krankenversicherung'
            'benötigte Parameter'
            Dim Jahr As Integer
            ' The older-year option fixes the year at 2015; otherwise MaxJahr is used for every
            ' rate and ceiling lookup below.
            If rbMaxjahrkleiner1.Checked = True Then
                Jahr = 2015
            Else
                Jahr = MaxJahr
            End If
            Dim tBe As Double 'Monatsentgelt
            If itxtEntgelt.Text = String.Empty Then
                tBe = 0.0
            Else
                ' Implicit string-to-Double conversion in the current culture; non-numeric text
                ' throws and lands in the empty Catch.
                tBe = itxtEntgelt.Text
            End If
            Dim tKurzarbeit As Integer 'Tage Kurzarbeit'
            tKurzarbeit = spTage.Value
            Dim uMonatsentgelt As Double '(um Sonderzahlungen verringertes Monatsentgelt)'

            Dim uBeMo As Double 'beitragspflichtiges monatliches Arbeitsentgelt
            Dim fak As Double
            Dim Auszahlbar As Double
            Dim EgdT As Double                   'entgelt verringert als du'

            If itxtEntgeltVerringert.Text = String.Empty Then
                EgdT = 0.0
            Else
                EgdT = itxtEntgeltVerringert.Text
            End If
            Dim tUmlagesatz As Double
            '',Parameter prüfen'
            ParameterBundesland(cbBundesländer.SelectedItem)

            ' uBeMo is the normal daily base: the entered pay divided by the divisor for the
            ' chosen period. For example, 3000 with a divisor of 30 gives 100 a day, shown as 3000
            ' a month and 700 a week.
            uBeMo = tBe / bemessungszeitraum(cbBemessungszeitraum.SelectedIndex)
            txtBemessungsgrundlageMonat.Text = Format(uBeMo * 30, "0.00")
            txtBemessungsgrundlageWoche.Text = Format(uBeMo * 7, "0.00")
            txtBemessungsgrundlageTag.Text = Format(uBeMo, "0.00")
            txtBemessungsgrundlageTage.Text = Format(uBeMo * tKurzarbeit, "0.00")
            ' The reduced pay is spread over the entered days, not over the period divisor, so 600
            ' over 30 days gives 20 a day. This is floating-point division, so zero days yields
            ' infinity or NaN rather than an exception.
            uMonatsentgelt = EgdT / tKurzarbeit
            txtEntgeltVerringertMonat.Text = Format(uMonatsentgelt * 30, "0.00")
            txtEntgeltVerringertWoche.Text = Format(uMonatsentgelt * 7, "0.00")
            txtEntgeltVerringertTag.Text = Format(uMonatsentgelt, "0.00")
            txtEntgeltVerringertTage.Text = Format(uMonatsentgelt * tKurzarbeit, "0.00")
            ' The payable amount is the daily gap, 100 - 20 = 80 in the example, floored at zero
            ' when the reduced pay exceeds the base.
            Auszahlbar = uBeMo - uMonatsentgelt
            If Auszahlbar < 0 Then
                Auszahlbar = 0
            End If
            txtMutterschaftslohnMonat.Text = Format(Auszahlbar * 30, "0.00")
            txtMutterschaftslohnWoche.Text = Format(Auszahlbar * 7, "0.00")
            txtMutterschaftslohnTag.Text = Format(Auszahlbar, "0.00")
            txtMutterschaftslohnTage.Text = Format(Auszahlbar * tKurzarbeit, "0.00")
            ' Each contribution base is the 30-day month, capped at a twelfth of the annual
            ' ceiling for the year and state. The pension-capped base also serves the unemployment
            ' share.
            bBBGRV = uBeMo * 30 'Monatsentgelt berechnen'
            If bBBGRV > (PensionAssessmentCeiling(Jahr, Bundesland) / 12) Then
                bBBGRV = PensionAssessmentCeiling(Jahr, Bundesland) / 12
            End If
            bBBGKV = uBeMo * 30
            If bBBGKV > (HealthAssessmentCeiling(Jahr, Bundesland) / 12) Then
                bBBGKV = HealthAssessmentCeiling(Jahr, Bundesland) / 12
            End If
            'Arbeitgeberumlage'
            If uBeMo > 0.0 Then
                ' fak scales every contribution to the share of pay that is lost, 80 / 100 = 0.8
                ' in the example. With a zero base the capped bases are zero as well, so falling
                ' back to 1 still gives zero contributions.
                fak = Auszahlbar / uBeMo                'fak = ausgefallenes Netto im Verhältnis zum normal ausgezahlten Nettolohn
            Else
                fak = 1
            End If'(wird für denFallganz krank im Kurzarbeitfall geprüft)'

            '-------------------------------------------------------------------
            '                  Arbeitgeberumlage berechnen'
            lblVariabel.Text = Drucken.pTage(tKurzarbeit) & " Tage"
            lblRV.Text = "Arbeitgeberanteil zur gesetzlichen" & vbNewLine & "Rentenversicherung " + Format((BeitragssatzRV(Jahr) / 2), "0.00") + " %:"
            ' Dividing the percentage rate by 200 takes half of it as the employer share. With a
            ' base of 3000, a rate of 20 and fak 0.8, this gives 3000 × 0.1 × 0.8 = 240 a month
            ' and 8 a day. The week, day and day-count values all derive from the monthly figure
            ' divided by 30.
            SVPV = (bBBGRV * (BeitragssatzRV(Jahr) / 200) * fak)
            txtRVMonat.Text = Format(SVPV, "0.00")
            txtRVWoche.Text = Format((SVPV / 30) * 7, "0.00")
            txtRVTag.Text = Format((SVPV / 30), "0.00")
            txtRVTage.Text = Format((SVPV / 30) * tKurzarbeit, "0.00")

            lblAV.Text = "Arbeitgeberanteil zur gesetzlichen" & vbNewLine & "Arbeitslosenversicherung " + Format(BeitragssatzAV(Jahr) / 2, "0.00") + " %:"
            ' The unemployment share uses the pension-capped base bBBGRV, not the health-capped
            ' one.
            tUmlagesatz = (bBBGRV * (BeitragssatzAV(Jahr) / 200)) * fak
            txtAVMonat.Text = Format(tUmlagesatz, "0.00")
            txtAVWoche.Text = Format((tUmlagesatz / 30) * 7, "0.00")
            txtAVTag.Text = Format((tUmlagesatz / 30), "0.00")
            txtAVTage.Text = Format((tUmlagesatz / 30) * tKurzarbeit, "0.00")

            lblKV.Text = "Arbeitgeberanteil zur gesetzlichen" & vbNewLine & "Krankenversicherung " + Format(BeitragssatzKV(Jahr) / 2, "0.00") + " %:"
            KVB = ((bBBGKV * (BeitragssatzKV(Jahr) / 200)) * fak)
            txtKVMonat.Text = Format(KVB, "0.00")
            txtKVWoche.Text = Format((KVB / 30) * 7, "0.00")
            txtKVTag.Text = Format((KVB / 30), "0.00")
            txtKVTage.Text = Format((KVB / 30) * tKurzarbeit, "0.00")

            Dim spv As Double
            spv = BeitragssatzPV(Jahr)
            ' When CareInsuranceState is 1, one point comes off the care rate before halving, so
            ' the employer share falls by half a point.
            If CareInsuranceState = 1 Then
                spv = spv - 1
            End If
            lblPV.Text = "Arbeitgeberanteil zur gesetzlichen" & vbNewLine & "Pflegeversicherung " & Format(spv / 2, "0.000") & " %:"
            PVB = (bBBGKV * (spv / 200)) * fak
            txtPVMonat.Text = Format(PVB, "0.00")
            txtPVWoche.Text = Format((PVB / 30) * 7, "0.00")
            txtPVTag.Text = Format((PVB / 30), "0.00")
            txtPVTage.Text = Format((PVB / 30) * tKurzarbeit, "0.00")
            ' Totals re-parse the already formatted figures, so they add the rounded two-decimal
            ' values as displayed. Format and CDbl both use the current culture.
            txtAnteilGesamtMonat.Text = Format((CDbl(txtRVMonat.Text) + CDbl(txtAVMonat.Text) + CDbl(txtKVMonat.Text) + CDbl(txtPVMonat.Text)), "0.00")
            txtAnteilGesamtWoche.Text = Format((CDbl(txtRVWoche.Text) + CDbl(txtAVWoche.Text) + CDbl(txtKVWoche.Text) + CDbl(txtPVWoche.Text)), "0.00")
            txtAnteilGesamtTag.Text = Format((CDbl(txtRVTag.Text) + CDbl(txtAVTag.Text) + CDbl(txtKVTag.Text) + CDbl(txtPVTag.Text)), "0.00")
            txtAnteilGesamtTage.Text = Format((CDbl(txtRVTage.Text) + CDbl(txtAVTage.Text) + CDbl(txtKVTage.Text) + CDbl(txtPVTage.Text)), "0.00")

            ' The U2 column adds the payable amount to the employer total for each period, again
            ' from the rounded displayed text.
            txtU2Monat.Text = Format((CDbl(txtMutterschaftslohnMonat.Text) + CDbl(txtAnteilGesamtMonat.Text)), "0.00")
            txtU2Woche.Text = Format((CDbl(txtMutterschaftslohnWoche.Text) + CDbl(txtAnteilGesamtWoche.Text)), "0.00")
            txtU2Tag.Text = Format((CDbl(txtMutterschaftslohnTag.Text) + CDbl(txtAnteilGesamtTag.Text)), "0.00")
            txtU2Tage.Text = Format((CDbl(txtMutterschaftslohnTage.Text) + CDbl(txtAnteilGesamtTage.Text)), "0.00")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The file at PfadMerker is overwritten with only the root element named by
    ''' ProgrammnameSpeichern. The Finally block then reloads it and appends this form's inputs.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim FILE_NAME As String = PfadMerker
        Dim srXml As StreamWriter
        Dim writer As XmlTextWriter

        Try ':-----------------------------------------------------------------------
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()

        Catch DirectoryNotFoundException As DirectoryNotFoundException

            ' If the folder is missing, it is created and an empty file is written, then the
            ' root-element write that failed in Try is repeated.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FILE_NAME))
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)
            writer.Close()
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)
            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        Finally 'Allgemein für dieses Programm zu ändern:'---------------------
            ' Finally runs after both the normal path and the missing-folder path, so the file
            ' holds a root element by the time it is loaded here.
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(FILE_NAME)
            Dim eigenerName As XmlElement = xmlDoc.CreateElement("frmMutterschaftslohn")
            With eigenerName
'       'Steuerelemente aufzählen:'----------------------------------------------
                Dim cbBemessungszeitraumspeicher As XmlElement = xmlDoc.CreateElement(cbBemessungszeitraum.Name)
                ' Combo boxes are stored by index, the day count as a number, and the year option
                ' as the text True or False under the element Jahr; upLesenXml reads back these
                ' same names.
                cbBemessungszeitraumspeicher.InnerText = cbBemessungszeitraum.SelectedIndex
                .AppendChild(cbBemessungszeitraumspeicher)
                Dim itxtEntgeltspeicher As XmlElement = xmlDoc.CreateElement(itxtEntgelt.Name)
                itxtEntgeltspeicher.InnerText = itxtEntgelt.Text
                .AppendChild(itxtEntgeltspeicher)
                Dim itxtEntgeltVerringertspeicher As XmlElement = xmlDoc.CreateElement(itxtEntgeltVerringert.Name)
                itxtEntgeltVerringertspeicher.InnerText = itxtEntgeltVerringert.Text
                .AppendChild(itxtEntgeltVerringertspeicher)
                Dim spTageSpeicher As XmlElement = xmlDoc.CreateElement(spTage.Name)
                spTageSpeicher.InnerText = spTage.Value
                .AppendChild(spTageSpeicher)
                Dim cbBundesländerspeicher As XmlElement = xmlDoc.CreateElement(cbBundesländer.Name)
                cbBundesländerspeicher.InnerText = cbBundesländer.SelectedIndex
                .AppendChild(cbBundesländerspeicher)
                Dim rbMaxjahrspeicher As XmlElement = xmlDoc.CreateElement("Jahr")
                rbMaxjahrspeicher.InnerText = rbMaxjahr.Checked
                .AppendChild(rbMaxjahrspeicher)
            End With
            xmlDoc.DocumentElement.AppendChild(eigenerName)
            xmlDoc.Save(FILE_NAME)
        End Try
    End Sub

    Public Overrides Sub upLesenXml()
        Dim FILE_NAME As String = PfadMerker
        Dim xmlLeseDoc As New XmlDocument
        Try ':------------------------------------------------------------------
            ' Nodes are found with "//name", which takes the first element of that name anywhere
            ' in the file, matching the control names written by upSpeichernXml.
            xmlLeseDoc.Load(FILE_NAME) 'TEXTBOXSPEICHERN'--------------------------------------------------------
            'Lese zusätzliche TextBox die abweichen'----------------------------
            cbBemessungszeitraum.SelectedIndex = xmlLeseDoc.SelectSingleNode("//" & cbBemessungszeitraum.Name).InnerText
            cbBundesländer.SelectedIndex = xmlLeseDoc.SelectSingleNode("//" & cbBundesländer.Name).InnerText
            '---------------------------------------------------------------------
            itxtEntgelt.Text = xmlLeseDoc.SelectSingleNode("//" & itxtEntgelt.Name).InnerText
            itxtEntgeltVerringert.Text = xmlLeseDoc.SelectSingleNode("//" & itxtEntgeltVerringert.Name).InnerText
            spTage.Value = xmlLeseDoc.SelectSingleNode("//" & spTage.Name).InnerText
            ' Jahr holds rbMaxjahr.Checked, so False selects the older-year option.
            If (Boolean.Parse(xmlLeseDoc.SelectSingleNode("//Jahr").InnerText)) = True Then
                rbMaxjahr.Checked = True
            Else
                rbMaxjahrkleiner1.Checked = True
            End If
        Catch DirectoryNotFoundException As DirectoryNotFoundException
            ' A missing folder is created for later saves; a missing file or any other error
            ' leaves the controls set before the failure as they are.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FILE_NAME))

        Catch FileNotFoundException As FileNotFoundException

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores only the state selection in EinstellungenMutterschaftslohn.xml under root, using the
    ''' same rewrite-then-append pattern as upSpeichernXml.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()
        Dim FILE_NAME As String = root + "\EinstellungenMutterschaftslohn.xml"
        Dim srXml As StreamWriter
        Dim writer As XmlTextWriter
        Try ':-----------------------------------------------------------------------
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()

        Catch DirectoryNotFoundException As DirectoryNotFoundException

            IO.Directory.CreateDirectory(root)
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)
            writer.Close()
            srXml = New StreamWriter(FILE_NAME, False)
            writer = New XmlTextWriter(srXml)
            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        Finally 'Allgemein für dieses Programm zu ändern:'---------------------
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(FILE_NAME)
            Dim eigenerName As XmlElement = xmlDoc.CreateElement("frmMutterschaftslohn")
            With eigenerName
                Dim cbBundeslädernSpeicher As XmlElement = xmlDoc.CreateElement(cbBundesländer.Name)
                ' Unlike upSpeichernXml, this stores the item text rather than the index, and
                ' uplesenxmlStandard matches that text back against the list items.
                cbBundeslädernSpeicher.InnerText = cbBundesländer.SelectedItem
                .AppendChild(cbBundeslädernSpeicher)
            End With
            xmlDoc.DocumentElement.AppendChild(eigenerName)
            xmlDoc.Save(FILE_NAME)
        End Try
    End Sub

    Public Overrides Sub uplesenxmlStandard()
        Dim FILE_NAME As String = root + "\EinstellungenMutterschaftslohn.xml"
        Dim xmlLeseDoc As New XmlDocument
        Try '-------------------------------------------------------------------
            xmlLeseDoc.Load(FILE_NAME) 'TEXTBOXSPEICHERN'--------------------------------------------------------
            '---------------------------------------------------------------------
            cbBundesländer.SelectedItem = xmlLeseDoc.SelectSingleNode("//" & cbBundesländer.Name).InnerText

        Catch DirectoryNotFoundException As DirectoryNotFoundException

            ' A missing folder is created, and this failure and every other caught one select the
            ' first state.
            IO.Directory.CreateDirectory(root)
            cbBundesländer.SelectedIndex = 0
        Catch FileNotFoundException As FileNotFoundException
            cbBundesländer.SelectedIndex = 0
        Catch ex As Exception
            cbBundesländer.SelectedIndex = 0
        End Try
    End Sub

    Public Overrides Sub upZurücksetzen()
        ' Only a Yes answer resets. The state selection is not touched, so it survives a reset.
        Dim Zurücksetzen = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        If Zurücksetzen = vbNo Then
        Else
            rbMaxjahr.Checked = True
            cbBemessungszeitraum.SelectedIndex = 0
            itxtEntgelt.Text = String.Empty
            itxtEntgeltVerringert.Text = String.Empty
            spTage.Value = 30
            cbBemessungszeitraum.Focus()
            ' With both entry boxes empty and a nonzero period divisor, Ausgabe works with zero
            ' pay and fak 1, so every figure shows 0.00.
            Ausgabe()
        End If
    End Sub
End Class
