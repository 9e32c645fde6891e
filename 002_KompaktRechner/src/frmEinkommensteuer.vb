' Computes an income-tax result twice, first on the entered income and then on that income less
' the child allowance and care allowance, and picks the outcome by comparing the tax saving with
' the yearly Kindergeld amount. Both passes run TarifWeiche, which works through the shared fields
' JAHR, Splitting, TaxableIncomeSplit, IncomeTax and EStGrenz, and then upEntlastungsbetrag32c,
' which may lower IncomeTax and EStGrenz. SolZWeiche and EStKirchensteuer then supply the
' surcharge values, and EStAusgabe builds the total, the average rate and the marginal rate.
' upSpeichernXml stores the inputs under element names that upLesenXml reads back, and
' upZurücksetzen restores the defaults and recalculates.
Partial Public Class frmEinkommensteuer
    Inherits Standartformular

    ''' <summary>
    ''' Recalculates every output field from the current inputs; the order of steps matters because
    ''' TarifWeiche and upEntlastungsbetrag32c read and overwrite the same shared fields on each
    ''' pass.
    ''' </summary>
    Private Sub EStAusgabe()                'Tarifwaehl
        Try
            JAHR = CInt(sbJahr.Value)
            chkSolZ.Text = "Solidaritätszuschlag " & SolidarityRateTable(JAHR) & " %:"

            ' Splitting is 1 or 2, and later both scales the income limit in
            ' upEntlastungsbetrag32c and divides the Kindergeld term in the marginal-rate step.
            If rbGrund.Checked = True Then Splitting = 1 Else Splitting = 2

            If rbKinderzahlKinderFB.Checked = True Then
                ' Yearly allowance is count × table value for JAHR × 12; for example, 2 selected
                ' with a table value of 100 gives 2 × 100 × 12 = 2400.
                txtKinderFB.Text = Format(sbKinderFB.Value * KinderFB(JAHR) * 12, "0")
            End If

            ' In amount mode the typed value is copied unchanged, and an empty box becomes "0" so
            ' the later "* 1" conversions get a number.
            If rbBetragKinderFB.Checked = True Then
                txtKinderFB.Text = itxtKinderFB.Text
                If itxtKinderFB.Text = "" Then txtKinderFB.Text = "0"
            End If

            If rbKinderzahlBetreuFB.Checked = True Then
                txtBetreuFB.Text = Format(sbBetreuFB.Value * BetreuFB(JAHR) * 12, "0")
            End If

            If rbBetragBetreuFB.Checked = True Then
                txtBetreuFB.Text = itxtBetreuFB.Text
                If itxtBetreuFB.Text = "" Then txtBetreuFB.Text = "0"
            End If

            ' Stays 0 when the child count is 0, because no Case matches that value.
            Dim SumKiGeld As Object = 0

            If rbKinderzahlKiGeld.Checked = True Then
                Select Case sbKindergeld.Value
                    Case 1
                        SumKiGeld = Kindergeld1(JAHR) * 12
                    Case 2
                        SumKiGeld = (Kindergeld1(JAHR) + Kindergeld2(JAHR)) * 12
                    Case 3
                        SumKiGeld = (Kindergeld1(JAHR) + Kindergeld2(JAHR) + Kindergeld3(JAHR)) * 12
                    Case Is >= 4
                        ' Children beyond the third all use the fourth table value; with 5
                        ' children this is (K1 + K2 + K3 + 2 × K4) × 12.
                        SumKiGeld = (Kindergeld1(JAHR) + Kindergeld2(JAHR) + Kindergeld3(JAHR) + (sbKindergeld.Value - 3) * Kindergeld4(JAHR)) * 12
                End Select
                ' For 2009 only, 100 is added per counted child, so 3 children add 300 to the
                ' yearly sum.
                If JAHR = 2009 Then SumKiGeld = SumKiGeld + sbKindergeld.Value * 100
                txtKindergeld.Text = SumKiGeld
            End If

            If rbBetragKiGeld.Checked = True Then
                txtKindergeld.Text = itxtKindergeld.Text
                If itxtKindergeld.Text = "" Then txtKindergeld.Text = "0"
            End If

            ' The text goes into a late-bound field, and an empty entry is replaced by 0 so
            ' TarifWeiche gets a numeric income.
            TaxableIncomeSplit = itxtEinkommen.Text
            If TaxableIncomeSplit = "" Then TaxableIncomeSplit = 0

            TarifWeiche()

            ' Kept from the first pass before upEntlastungsbetrag32c can lower EStGrenz, and
            ' reused when the Kindergeld comparison falls back to the full income.
            Dim EStGrenzOhneFreibetraege As Object = EStGrenz

            txtAnteilGewinneinkünfte.Text = Format("0", "0.0000")
            txtEntlastungsbetrag.Text = Format("0", "0.00")
            ' Any reduction of IncomeTax by the relief amount happens here, so the full tax shown
            ' next already includes it.
            upEntlastungsbetrag32c()

            ' Stored without formatting so that later "* 1" arithmetic and BETRAG can read it back
            ' as the full-income tax.
            txtEStVoll.Text = IncomeTax
            txtEinkommensteuer.Text = Format(IncomeTax, "0.00")

            Dim zvEKMindFB
            ' Income less both allowances, converted from text with "* 1"; a negative result is
            ' clamped to 0 on the next line.
            zvEKMindFB = TaxableIncomeSplit - txtKinderFB.Text * 1 - txtBetreuFB.Text * 1
            If zvEKMindFB < 0 Then zvEKMindFB = 0
            txtBemGrdl.Text = zvEKMindFB

            TaxableIncomeSplit = zvEKMindFB
            ' Second pass with the reduced income overwrites IncomeTax and EStGrenz, so values
            ' from the first pass survive only in txtEStVoll and EStGrenzOhneFreibetraege.
            TarifWeiche()
            upEntlastungsbetrag32c()

            txtMaßstab.Text = IncomeTax

            ' Tax saving from the allowances, full-income tax minus reduced-income tax.
            txtDifferenz.Text = txtEStVoll.Text * 1 - txtMaßstab.Text * 1
            lblInfo.Text = ""
            ' Comparison only runs when an income was typed. When Kindergeld exactly equals the
            ' saving, neither branch runs, so the full tax formatted earlier stays and lblInfo
            ' remains empty.
            If itxtEinkommen.Text <> "" Then
                If txtKindergeld.Text * 1 > txtDifferenz.Text * 1 Then
                    txtEinkommensteuer.Text = Format(txtEStVoll.Text * 1, "0.00")
                    lblInfo.Text = "Der Kindergeldbetrag ist größer als die Steuerminderung" & vbCrLf
                    lblInfo.Text &= "durch Berücksichtigung von Kinderfreibetrag und Freibetrag" & vbCrLf
                    lblInfo.Text &= "für Betreuung und Erziehung oder Ausbildung." & vbCrLf
                    lblInfo.Text &= "Die Einkommensteuer berechnet sich daher nach dem" & vbCrLf
                    lblInfo.Text &= "unverminderten zu versteuernden Einkommen."
                End If
                If txtKindergeld.Text * 1 < txtDifferenz.Text * 1 Then
                    ' Reduced-income tax plus Kindergeld; for example, 8000 + 2000 = 10000.00 when
                    ' the saving exceeds 2000.
                    txtEinkommensteuer.Text = Format(txtMaßstab.Text * 1 + txtKindergeld.Text * 1, "0.00")
                    lblInfo.Text = "Der Kindergeldbetrag ist geringer als die Steuerminderung" & vbCrLf
                    lblInfo.Text &= "durch Berücksichtigung von Kinderfreibetrag und" & vbCrLf
                    lblInfo.Text &= "Freibetrag für Betreuung und Erziehung oder Ausbildung." & vbCrLf
                    lblInfo.Text &= "Die Einkommensteuer berechnet sich daher nach dem" & vbCrLf
                    lblInfo.Text &= "verminderten zu versteuernden Einkommen zuzüglich Kindergeld."
                End If
            End If

            ' Set from the reduced-income tax just before SolZWeiche and EStKirchensteuer run,
            ' whichever branch was chosen above.
            EStMaßstab = txtMaßstab.Text * 1

            SolZWeiche()
            EStKirchensteuer()

            chkSolZ.Text = "Solidaritätszuschlag " & SolidarityRateTable(JAHR) & " %:"

            txtSolZ.Text = "0,00"
            ' SolZ and the church-tax values are written only when their boxes are checked;
            ' otherwise the fields keep the "0,00" set just before.
            If chkSolZ.Checked = True Then
                txtSolZ.Text = Format(SolZ, "0.00")
            End If
            txtKiSt.Text = "0,00"
            If chkKiSt.Checked = True Then
                If rbKiSt8.Checked = True Then txtKiSt.Text = Format(ChurchTax8, "0.00")
                If rbKiSt9.Checked = True Then txtKiSt.Text = Format(ChurchTax9, "0.00")
            End If

            ' Sum of the three displayed amounts after reading them back from text.
            txtGesamt.Text = Format(txtEinkommensteuer.Text * 1 + txtSolZ.Text * 1 + txtKiSt.Text * 1, "0.00")

            If itxtEinkommen.Text <> "" Then
                ' Average rate in percent of the typed income; a total of 5000 on 40000 gives
                ' 12.5000.
                txtDurchschnitt.Text = Format((txtGesamt.Text * 100) / itxtEinkommen.Text * 1, "0.0000")
            Else
                txtDurchschnitt.Text = "0,0000"
            End If

            Dim SumZuschläge As Object = 0
            Dim SumKirche As Object = 0
            ' Surcharge percentages that scale the marginal rate in the last step: the SolZ table
            ' rate for JAHR, plus 8 or 9 for church tax.
            If chkSolZ.Checked Then SumZuschläge = SolidarityRateTable(JAHR)
            If chkKiSt.Checked Then
                If rbKiSt8.Checked Then SumKirche = 8
                If rbKiSt9.Checked Then SumKirche = 9
            End If

            Dim EStGrenzNeu As Object = EStGrenz

            ' Marginal rate is changed only when the allowances lowered the tax. If Kindergeld
            ' exceeds the saving, the first-pass rate is restored; otherwise Kindergeld × 100 /
            ' Splitting / income is added, e.g. 2000 × 100 / 2 / 50000 = 2 points.
            If BETRAG(txtEStVoll.Text) > BETRAG(txtMaßstab.Text) Then
                If BETRAG(txtKindergeld.Text) > BETRAG(txtDifferenz.Text) Then
                    EStGrenzNeu = EStGrenzOhneFreibetraege
                Else : EStGrenzNeu = EStGrenzNeu + BETRAG(txtKindergeld.Text) * 100 / Splitting / BETRAG(itxtEinkommen.Text)
                End If
            End If

            ' Capped at Spitzensteuersatz, which upEntlastungsbetrag32c may have set equal to the
            ' lowered EStGrenz.
            If EStGrenzNeu > Spitzensteuersatz Then
                EStGrenzNeu = Spitzensteuersatz
            End If

            ' Adds the surcharges in proportion; a rate of 42 with 5.5 and 9 gives 42 + 14.5 × 42
            ' / 100 = 48.0900.
            txtGrenz.Text = Format(EStGrenzNeu + (SumZuschläge + SumKirche) * EStGrenzNeu / 100, "0.0000")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies a relief amount that only exists for JAHR 2007; in EStAusgabe it runs right after
    ''' each TarifWeiche call and changes IncomeTax, EStGrenz and Spitzensteuersatz in place.
    ''' </summary>
    Private Sub upEntlastungsbetrag32c()
        Dim Gewerbesteuerfreibetrag
        Dim Gesamtbetrag
        Dim Anteil
        Dim SummeEinkünfte
        Dim Gewinneinkünfte
        Dim Überschreitung

        ' The input boxes are enabled only for 2007; any other year clears the two result boxes
        ' and leaves the shared tax fields untouched.
        If JAHR = 2007 Then
            itxtSummeEinkünfte.Enabled = True
            itxtGewinneinkünfte.Enabled = True
            txtAnteilGewinneinkünfte.Enabled = True
            txtEntlastungsbetrag.Enabled = True
        Else
            itxtSummeEinkünfte.Enabled = False
            itxtGewinneinkünfte.Enabled = False
            txtAnteilGewinneinkünfte.Text = Format("0", "0.0000")
            txtAnteilGewinneinkünfte.Enabled = False
            txtEntlastungsbetrag.Text = Format("0", "0.00")
            txtEntlastungsbetrag.Enabled = False
            Exit Sub
        End If

        Überschreitung = TaxableIncomeSplit - Splitting * 250000

        ' Only income above Splitting × 250000 counts; with Splitting 1 and income 300000 the
        ' excess is 50000, while at or below the limit both results show zero and nothing is
        ' changed.
        If Überschreitung <= 0 Then
            txtAnteilGewinneinkünfte.Text = Format("0", "0.00")
            txtEntlastungsbetrag.Text = Format("0", "0.00")
            Exit Sub
        End If

        ' Empty boxes are read as 0, and "* 1" turns the text into a number before the comparisons
        ' below.
        SummeEinkünfte = itxtSummeEinkünfte.Text
        If SummeEinkünfte = "" Then SummeEinkünfte = 0
        SummeEinkünfte = SummeEinkünfte * 1
        Gewinneinkünfte = itxtGewinneinkünfte.Text
        If Gewinneinkünfte = "" Then Gewinneinkünfte = 0
        Gewinneinkünfte = Gewinneinkünfte * 1

        Anteil = 0
        ' Share of profit income in total income, left at 0 when the total is 0 to avoid dividing
        ' by zero, and capped at 1.
        If SummeEinkünfte > 0 Then Anteil = Gewinneinkünfte / SummeEinkünfte
        If Anteil > 1 Then Anteil = 1

        ' Rounded up to a whole amount: 50000 × 0.03 × 0.8 = 1200.
        Gesamtbetrag = System.Math.Ceiling(Überschreitung * 0.03 * Anteil)

        txtAnteilGewinneinkünfte.Text = Format(Anteil * 100, "0.0000")
        txtEntlastungsbetrag.Text = Format(Gesamtbetrag, "0.00")

        IncomeTax = IncomeTax - Gesamtbetrag
        ' Rate is lowered by 3 × share, e.g. 2.4 points at a share of 0.8, and Spitzensteuersatz
        ' is set to the lowered rate for the cap in EStAusgabe.
        EStGrenz = EStGrenz - 3 * Anteil
        Spitzensteuersatz = EStGrenz
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then puts every input back to its default and recalculates so the
    ''' outputs match the cleared form.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim antwort

        antwort = MsgBox("Möchten Sie das Fenster wirklich " _
                         & "in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)

        If antwort = vbNo Then
            Exit Sub
        End If

        itxtEinkommen.Text = ""
        sbKinderFB.Value = 0
        itxtKinderFB.Text = ""
        sbBetreuFB.Value = 0
        itxtBetreuFB.Text = ""
        sbKindergeld.Value = 0
        itxtKindergeld.Text = ""
        itxtGewinneinkünfte.Text = ""
        itxtSummeEinkünfte.Text = ""
        chkSolZ.Checked = True
        chkKiSt.Checked = True
        rbKiSt8.Checked = True
        rbGrund.Checked = True
        rbKinderzahlKinderFB.Checked = True
        rbKinderzahlBetreuFB.Checked = True
        rbKinderzahlKiGeld.Checked = True
        ' Year goes back to MaxJahr before EStAusgabe runs, so the recalculation uses that year's
        ' tables.
        sbJahr.Value = MaxJahr

        lblStatus.Text = ""

        itxtEinkommen.Focus()
        EStAusgabe()
    End Sub

    ''' <summary>
    ''' Restores the inputs saved by upSpeichernXml from the file at PfadMerker.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim MeinDokument As Xml.XmlDocument
        Dim dateiname As String = PfadMerker

        MeinDokument = New Xml.XmlDocument
        ' With no resolver, loading does not fetch external resources the file refers to.
        MeinDokument.XmlResolver = Nothing

        Try                                                           'xml-Datei einlesen
            MeinDokument.Load(dateiname)

            ' The "//" paths find each element anywhere in the document. A missing element makes
            ' SelectSingleNode return Nothing, the InnerText access throws, and the general
            ' handler runs, so fields read before that point keep their loaded values.
            itxtEinkommen.Text = MeinDokument.SelectSingleNode("//Bruttolohn").InnerText
            sbJahr.Value = MeinDokument.SelectSingleNode("//Jahr").InnerText
            ' For each choice only the two stored words are recognised; any other text leaves the
            ' current selection as it is.
            If MeinDokument.SelectSingleNode("//Tarif").InnerText = "Grund" Then
                rbGrund.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//Tarif").InnerText = "Splitting" Then
                rbSplitting.Checked = True
            End If

            sbKinderFB.Value = MeinDokument.SelectSingleNode("//ZahlderKinderfreibeträge").InnerText
            itxtKinderFB.Text = MeinDokument.SelectSingleNode("//Kinderfreibetrag").InnerText
            If MeinDokument.SelectSingleNode("//AuswahlKinderFB").InnerText = "Kinderzahl" Then
                rbKinderzahlKinderFB.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//AuswahlKinderFB").InnerText = "Betrag" Then
                rbBetragKinderFB.Checked = True
            End If

            sbBetreuFB.Value = MeinDokument.SelectSingleNode("//ZahlderBetreuungsfreibeträge").InnerText
            itxtBetreuFB.Text = MeinDokument.SelectSingleNode("//Betreuungsfreibetrag").InnerText
            If MeinDokument.SelectSingleNode("//AuswahlBetreuFB").InnerText = "Kinderzahl" Then
                rbKinderzahlBetreuFB.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//AuswahlBetreuFB").InnerText = "Betrag" Then
                rbBetragBetreuFB.Checked = True
            End If

            sbKindergeld.Value = MeinDokument.SelectSingleNode("//ZahlderKinder").InnerText
            itxtKindergeld.Text = MeinDokument.SelectSingleNode("//Kindergeld").InnerText
            If MeinDokument.SelectSingleNode("//AuswahlKiGeld").InnerText = "Kinderzahl" Then
                rbKinderzahlKiGeld.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//AuswahlKiGeld").InnerText = "Betrag" Then
                rbBetragKiGeld.Checked = True
            End If

            If MeinDokument.SelectSingleNode("//Kirchensteuer").InnerText = "Ja" Then
                chkKiSt.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//Kirchensteuer").InnerText = "Nein" Then
                chkKiSt.Checked = False
            End If
            If MeinDokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then
                rbKiSt8.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then
                rbKiSt9.Checked = True
            End If

            If MeinDokument.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Ja" Then
                chkSolZ.Checked = True
            End If
            If MeinDokument.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Nein" Then
                chkSolZ.Checked = False
            End If

            itxtSummeEinkünfte.Text = MeinDokument.SelectSingleNode("//SummederEinkünfte").InnerText
            itxtGewinneinkünfte.Text = MeinDokument.SelectSingleNode("//SummederGewinneinkünfte").InnerText

        Catch ex As System.IO.DirectoryNotFoundException
            ' Creates the folder so a later save can write there, and falls back to the newest
            ' year.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dateiname))
            sbJahr.Value = MaxJahr
        Catch ex As System.IO.FileNotFoundException
            sbJahr.Value = MaxJahr
        Catch ex As Exception
            ' Any other load failure, including a missing element or an out-of-range year for the
            ' spin control, also ends with the year set to MaxJahr.
            sbJahr.Value = MaxJahr
        End Try
    End Sub

    ''' <summary>
    ''' Writes a new file containing one empty root element named by ProgrammnameSpeichern, then
    ''' reloads it and appends this form's inputs beneath that root.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim dateiname As String = PfadMerker
        Dim MeinStream As IO.StreamWriter
        Dim MeinWriter As Xml.XmlTextWriter

        Try
            ' StreamWriter replaces an existing file, so earlier content at this path is
            ' discarded.
            MeinStream = New IO.StreamWriter(dateiname)                    'Neue Datei anlegen
            MeinWriter = New Xml.XmlTextWriter(MeinStream)

            MeinWriter.WriteStartDocument()
            MeinWriter.WriteStartElement(ProgrammnameSpeichern)
            MeinWriter.WriteEndElement()
            MeinWriter.WriteEndDocument()
            MeinWriter.Close()
        Catch ex As IO.DirectoryNotFoundException
            ' When the folder is missing it is created and the same empty document is written
            ' again.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dateiname))
            MeinStream = New IO.StreamWriter(dateiname)
            MeinWriter = New Xml.XmlTextWriter(MeinStream)

            MeinWriter.WriteStartDocument()
            MeinWriter.WriteStartElement(ProgrammnameSpeichern)
            MeinWriter.WriteEndElement()
            MeinWriter.WriteEndDocument()
            MeinWriter.Close()
        Finally
            ' Runs after either path above and reopens the file just written, so that file must
            ' exist for this step to succeed.
            Dim MeinDokument As New Xml.XmlDocument
            MeinDokument.XmlResolver = Nothing

            MeinDokument.Load(dateiname)
            ' Child element names match the paths upLesenXml searches for, which keeps saving and
            ' loading in step.
            Dim Speicher As Xml.XmlElement = MeinDokument.CreateElement("frmEinkommensteuer")
            Dim MeinKnoten As Xml.XmlElement = Speicher
            Dim GewinneinkünfteElement, SummederEinkünfte As Xml.XmlElement

            Dim BruttolohnElement As Xml.XmlElement = MeinDokument.CreateElement("Bruttolohn")
            BruttolohnElement.InnerText = itxtEinkommen.Text
            Speicher.AppendChild(BruttolohnElement)

            Dim JahrElement As Xml.XmlElement = MeinDokument.CreateElement("Jahr")
            JahrElement.InnerText = sbJahr.Value
            Speicher.AppendChild(JahrElement)

            Dim TarifElement As Xml.XmlElement = MeinDokument.CreateElement("Tarif")
            If rbGrund.Checked = True Then
                TarifElement.InnerText = "Grund"
            Else : TarifElement.InnerText = "Splitting"
            End If
            Speicher.AppendChild(TarifElement)

            Dim ZahlderKinderfreibeträgeElement As Xml.XmlElement = MeinDokument.CreateElement("ZahlderKinderfreibeträge")
            ZahlderKinderfreibeträgeElement.InnerText = sbKinderFB.Value
            Speicher.AppendChild(ZahlderKinderfreibeträgeElement)

            Dim KinderfreibetragElement As Xml.XmlElement = MeinDokument.CreateElement("Kinderfreibetrag")
            KinderfreibetragElement.InnerText = itxtKinderFB.Text
            Speicher.AppendChild(KinderfreibetragElement)

            Dim AuswahlKinderFBElement As Xml.XmlElement = MeinDokument.CreateElement("AuswahlKinderFB")
            If rbKinderzahlKinderFB.Checked = True Then
                AuswahlKinderFBElement.InnerText = "Kinderzahl"
            Else : AuswahlKinderFBElement.InnerText = "Betrag"
            End If
            Speicher.AppendChild(AuswahlKinderFBElement)

            Dim ZbfElement As Xml.XmlElement = MeinDokument.CreateElement("ZahlderBetreuungsfreibeträge")
            ZbfElement.InnerText = sbBetreuFB.Value
            Speicher.AppendChild(ZbfElement)

            Dim BetreuungsfreibetragElement As Xml.XmlElement = MeinDokument.CreateElement("Betreuungsfreibetrag")
            BetreuungsfreibetragElement.InnerText = itxtBetreuFB.Text
            Speicher.AppendChild(BetreuungsfreibetragElement)

            Dim AuswahlBetreuFBElement As Xml.XmlElement = MeinDokument.CreateElement("AuswahlBetreuFB")
            If rbKinderzahlBetreuFB.Checked = True Then
                AuswahlBetreuFBElement.InnerText = "Kinderzahl"
            Else : AuswahlBetreuFBElement.InnerText = "Betrag"
            End If
            Speicher.AppendChild(AuswahlBetreuFBElement)

            Dim ZahlderKinderElement As Xml.XmlElement = MeinDokument.CreateElement("ZahlderKinder")
            ZahlderKinderElement.InnerText = sbKindergeld.Value
            Speicher.AppendChild(ZahlderKinderElement)

            Dim KindergeldElement As Xml.XmlElement = MeinDokument.CreateElement("Kindergeld")
            KindergeldElement.InnerText = itxtKindergeld.Text
            Speicher.AppendChild(KindergeldElement)

            Dim AuswahlKiGeldElement As Xml.XmlElement = MeinDokument.CreateElement("AuswahlKiGeld")
            If rbKinderzahlKiGeld.Checked = True Then
                AuswahlKiGeldElement.InnerText = "Kinderzahl"
            Else : AuswahlKiGeldElement.InnerText = "Betrag"
            End If
            Speicher.AppendChild(AuswahlKiGeldElement)

            Dim KirchensteuerElement As Xml.XmlElement = MeinDokument.CreateElement("Kirchensteuer")
            If chkKiSt.Checked = True Then
                KirchensteuerElement.InnerText = "Ja"
            Else
                KirchensteuerElement.InnerText = "Nein"
            End If
            Speicher.AppendChild(KirchensteuerElement)

            Dim KirchensteuersatzElement As Xml.XmlElement = MeinDokument.CreateElement("Kirchensteuersatz")
            If rbKiSt8.Checked = True Then
                KirchensteuersatzElement.InnerText = "8"
            End If
            If rbKiSt9.Checked = True Then
                ' When neither rate option is checked, the element is saved with empty text and
                ' loading leaves the rate selection unchanged.
                KirchensteuersatzElement.InnerText = "9"
            End If
            Speicher.AppendChild(KirchensteuersatzElement)

            Dim SolidaritätszuschlagElement As Xml.XmlElement = MeinDokument.CreateElement("Solidaritätszuschlag")
            If chkSolZ.Checked = True Then
                SolidaritätszuschlagElement.InnerText = "Ja"
            Else : SolidaritätszuschlagElement.InnerText = "Nein"
            End If
            Speicher.AppendChild(SolidaritätszuschlagElement)

            SummederEinkünfte = MeinDokument.CreateElement("SummederEinkünfte")
            SummederEinkünfte.InnerText = itxtSummeEinkünfte.Text
            Speicher.AppendChild(SummederEinkünfte)

            GewinneinkünfteElement = MeinDokument.CreateElement("SummederGewinneinkünfte")
            GewinneinkünfteElement.InnerText = itxtGewinneinkünfte.Text
            Speicher.AppendChild(GewinneinkünfteElement)

            MeinKnoten = Nothing

            ' Appended under the root written above, then saved over the same file.
            MeinDokument.DocumentElement.AppendChild(Speicher)
            MeinDokument.Save(dateiname)
        End Try
    End Sub

End Class
