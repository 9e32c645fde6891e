' Keeps the net-pay form's inputs in XML so they survive between sessions, and sets up the form
' when it loads. There are two files: the full set of inputs at the path in PfadMerker, and a
' short settings file named EinstellungenNettolohn.xml under root that holds only the assessment
' region and the church-tax rate. Each save method first writes an empty document whose root is
' named ProgrammnameSpeichern, then reloads it and appends a frmNettolohn element with one child
' per setting. Each read method finds those children by name with a "//Name" XPath and falls back
' to fixed defaults when the file cannot be read. Element names and the text values written must
' match what the readers compare against.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Windows.Forms.Application


Partial Public Class frmNettolohn
    Inherits KompaktRechner.Standartformular

#Region "Ereignisse"

    Private Sub frmNettolohn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The caption joins the covered year range with the shared Programmname and Verlagsname
        ' values.
        Me.Text = "Nettolohn 2005 bis 2009 - " & Programmname & " - " & Verlagsname

        Call Menü(Me)
        ' Maximum is raised before Value is assigned, because a Value outside the Minimum–Maximum
        ' range is rejected by the control.
        sbJahr.Maximum = 2009
        sbJahr.Value = 2009

        ' The same order applies here: the upper bounds are set first, and the values assigned
        ' further down then fit within them.
        sbAltersEB2006Jahr.Maximum = 2009
        sbVFBJahr.Maximum = 2009

        sbAltersEB2006Jahr.Maximum = 2009
        sbVFBJahr.Maximum = 2009

        sbAltersEB2006Jahr.Value = 2009
        sbVFBJahr.Value = 2009

        ' The rate spinner starts at whatever BeitragssatzKV returns for JAHR; upLesenXml replaces
        ' it with the stored KV-Satz whenever a saved file is read successfully.
        sbKV.Value = BeitragssatzKV(JAHR)

        ' Focus goes to the gross-pay field, which is where input is normally entered first.
        itxtBrutto.Focus()

    End Sub

    Private Sub cmdKasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKasse.Click

        ' absender is set to "Nettolohn" before the dialog opens; ShowDialog then blocks until
        ' frmKassewählen is closed.
        absender = "Nettolohn"

        frmKassewählen.ShowDialog()

    End Sub

    Private Sub cmdSozialversicherungAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmSozialversicherungAktuell.ShowDialog()

    End Sub


#End Region

#Region "Xml"

    ''' <summary>
    ''' Reads every input back from the file at PfadMerker. SelectSingleNode with "//Name" returns
    ''' the first element of that name anywhere in the document. A missing element yields Nothing,
    ''' so reading .InnerText throws; the general handler then catches it. Controls filled before
    ''' that point keep their loaded values, and only the handler's defaults are applied on top of
    ''' them.
    ''' </summary>
    Public Overrides Sub upLesenXml()

        Dim pfad As String
        Dim file As XmlDocument

        ' Setting itxtZielbetrag below must not start a gross search that blanks itxtBrutto.
        starter = True
        ' PfadMerker is read once into pfad, so the directory created in the handler below belongs
        ' to the same path that load attempted.
        pfad = PfadMerker
        file = New XmlDocument

        Try
            'Datei laden
            file.Load(pfad)

            ' Root Element auslesen

            If file.SelectSingleNode("//BruttooderVBez").InnerText = rbArbeitslohn.Text Then
                rbArbeitslohn.Checked = True
            End If
            If file.SelectSingleNode("//BruttooderVBez").InnerText = rbVBez.Text Then
                rbVBez.Checked = True

            End If

            itxtBrutto.Text = file.SelectSingleNode("//Bruttolohn").InnerText
            itxtVBEZ.Text = file.SelectSingleNode("//Versorgungsbezüge").InnerText
            ' CType turns the stored text into a Decimal for the spinner. Text that is not
            ' numeric, or a value outside the control's range, throws and ends the read in the
            ' general handler.
            sbZMVB.Value = CType(file.SelectSingleNode("//Bezugsdauer").InnerText, Decimal)
            sbVFBJahr.Value = CType(file.SelectSingleNode("//Laufzeitbeginn").InnerText, Decimal)
            itxtBetragErstmonat.Text = file.SelectSingleNode("//BetragErstmonat").InnerText

            itxtVBEZS.Text = file.SelectSingleNode("//SonderzahlungenErstjahr").InnerText
            ' The year is restored after the other spinners. It is read as a number, e.g. "2009"
            ' becomes 2009D.
            sbJahr.Value = CType(file.SelectSingleNode("//Jahr").InnerText, Decimal)

            If file.SelectSingleNode("//Halbjahr").InnerText = rbHj1.Text Then
                rbHj1.Checked = True
            End If
            ' The half-year is restored by caption, the same way as the first radio pair.
            If file.SelectSingleNode("//Halbjahr").InnerText = rbHj2.Text Then rbHj2.Checked = True
            ' The combo boxes receive the stored string as SelectedItem, so the text has to equal
            ' one of the list entries exactly.
            cbZeitraum.SelectedItem = file.SelectSingleNode("//Zeitraum").InnerText
            itxtFreibetrag.Text = file.SelectSingleNode("//Freibetrag").InnerText
            itxtHinzu.Text = file.SelectSingleNode("//Hinzurechnungsbetrag").InnerText


            ' The literals "Allgemeine" and "Besondere" here must stay identical to the two
            ' strings upSpeichernXml writes for the Tabelle element.
            If file.SelectSingleNode("//Tabelle").InnerText = "Allgemeine" Then rbAllgemeine.Checked = True
            If file.SelectSingleNode("//Tabelle").InnerText = "Besondere" Then rbBesondere.Checked = True


            sbKinderFB.Value = CDec(file.SelectSingleNode("//Kinderfreibeträge").InnerText)

            sbKiGeld.Value = CDec(file.SelectSingleNode("//ZahlderKinder").InnerText)

            ' Yes/no settings are stored as "Ja" or "Nein". Each value gets two separate tests, so
            ' any other text leaves the checkbox unchanged.
            If file.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Ja" Then
                chkAltersEB.Checked = True
            End If
            If file.SelectSingleNode("//Altersentlastungsbetrag").InnerText = "Nein" Then

                chkAltersEB.Checked = False
            End If

            sbAltersEB2006Jahr.Value = CDec(file.SelectSingleNode("//AltersentlastungsbetragJahr").InnerText)

            itxtAbweichEntgelt.Text = file.SelectSingleNode("//Abweichentgelt").InnerText

            itxtAndDV.Text = file.SelectSingleNode("//EntgeltandDV").InnerText

            sbKV.Value = CDec(file.SelectSingleNode("//KV-Satz").InnerText)

            cbBundesländer.SelectedItem = file.SelectSingleNode("//Bemessungsgrundlage").InnerText

            If file.SelectSingleNode("//Gleitzone").InnerText = "Ja" Then
                chkMinijob800.Checked = True
            End If
            If file.SelectSingleNode("//Gleitzone").InnerText = "Nein" Then
                chkMinijob800.Checked = False
            End If

            If file.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "alle SV-Zweige" Then
                rbMinijob800alle.Checked = True
            End If
            If file.SelectSingleNode("//GleitzoneGültigkeit").InnerText = "ohne RV" Then
                rbMinijob800ohneRV.Checked = True
            End If

            ' upSpeichernXml fills this element only when the year is 2006. For any other year the
            ' text is empty, neither test matches, and both buttons keep their state.
            If file.SelectSingleNode("//GleitzoneGültigkeit2006").InnerText = "1. Halbjahr" Then
                rbMinijob20061.Checked = True
            End If
            If file.SelectSingleNode("//GleitzoneGültigkeit2006").InnerText = "2. Halbjahr" Then
                rbMinijob20062.Checked = True
            End If

            If file.SelectSingleNode("//Lohnsteuer").InnerText = "Ja" Then
                chkLohnsteuer.Checked = True
            End If
            If file.SelectSingleNode("//Lohnsteuer").InnerText = "Nein" Then

                chkLohnsteuer.Checked = False
            End If

            cbStKl.SelectedItem = file.SelectSingleNode("//Steuerklasse").InnerText


            If file.SelectSingleNode("//Kirchensteuer").InnerText = "Ja" Then chkKiSt.Checked = True
            If file.SelectSingleNode("//Kirchensteuer").InnerText = "Nein" Then chkKiSt.Checked = False
            ' The church-tax rate is stored as the digit string "8" or "9", not as a number.
            If file.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If file.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True

            If file.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Ja" Then chkSolZ.Checked = True
            If file.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Nein" Then chkSolZ.Checked = False

            If file.SelectSingleNode("//Rentenversicherung").InnerText = "Ja" Then chkRentenV.Checked = True
            If file.SelectSingleNode("//Rentenversicherung").InnerText = "Nein" Then chkRentenV.Checked = False

            If file.SelectSingleNode("//Arbeitslosenversicherung").InnerText = "Ja" Then
                chkALU.Checked = True
            End If
            If file.SelectSingleNode("//Arbeitslosenversicherung").InnerText = "Nein" Then
                chkALU.Checked = False
            End If

            If file.SelectSingleNode("//Pflegeversicherung").InnerText = "Ja" Then chkPflegeV.Checked = True
            If file.SelectSingleNode("//Pflegeversicherung").InnerText = "Nein" Then chkPflegeV.Checked = False

            ' The care-insurance rates are compared as strings with a decimal comma ("1,7",
            ' "1,95"). They are never parsed, so the text must match byte for byte.
            If file.SelectSingleNode("//PV-Satz").InnerText = "1,7" Then
                rbPVSatz1.Checked = True
            End If
            If file.SelectSingleNode("//PV-Satz").InnerText = "1,95" Then
                rbPVSatz2.Checked = True
            End If

            If file.SelectSingleNode("//Krankenversicherung").InnerText = "Ja" Then chkKrankenV.Checked = True
            If file.SelectSingleNode("//Krankenversicherung").InnerText = "Nein" Then chkKrankenV.Checked = False

            If file.SelectSingleNode("//Kindergeld").InnerText = "Ja" Then chkKiGeld.Checked = True
            If file.SelectSingleNode("//Kindergeld").InnerText = "Nein" Then chkKiGeld.Checked = False


            ' The direction of the net adjustment is stored as "zuzüglich" or "abzüglich" and
            ' selects one of the two radio buttons.
            If file.SelectSingleNode("//ZuAbzug").InnerText = "zuzüglich" Then rbNettoZuschlag.Checked = True
            If file.SelectSingleNode("//ZuAbzug").InnerText = "abzüglich" Then rbNettoAbzug.Checked = True

            itxtNettozuschlag.Text = file.SelectSingleNode("//BetragZuAbzug").InnerText
            cbZielbetrag.SelectedItem = file.SelectSingleNode("//AuswahlZielbetrag").InnerText

            ' The target amount is assigned last, after every input it might depend on has been
            ' restored.
            itxtZielbetrag.Text = file.SelectSingleNode("//Zielbetrag").InnerText
        Catch vError As DirectoryNotFoundException


            ' A missing folder is created here so that a later upSpeichernXml to the same path can
            ' succeed. The defaults below are then applied as if no file existed.
            Directory.CreateDirectory(Path.GetDirectoryName(pfad))

            ' All three handlers apply the same defaults: year 2009, tax class I, period Monat,
            ' target Nettolohn and the old federal states as the assessment basis.
            Me.sbJahr.Value = 2009

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

        Catch vError As FileNotFoundException


            Me.sbJahr.Value = 2009

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

        Catch vError As Exception


            Me.sbJahr.Value = 2009

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

        End Try

    End Sub
    ''' <summary>
    ''' Saves every input to the file at PfadMerker in two phases. The Try overwrites the file with
    ''' an empty root element named ProgrammnameSpeichern. The Finally block reloads that file,
    ''' builds a frmNettolohn element and saves it again. Because the file is truncated first, each
    ''' save leaves exactly one frmNettolohn element under the root.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()


        Dim file As XmlDocument
        Dim pfad As String
        pfad = PfadMerker

        Try

            ' Without an append flag, StreamWriter overwrites any existing file. If the folder is
            ' missing it throws DirectoryNotFoundException, which the handler below deals with.
            Dim fs As StreamWriter = New StreamWriter(pfad)
            Dim writer As XmlTextWriter = New XmlTextWriter(fs)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)

            writer.WriteEndElement()


            ' aktive Klassen schließen
            writer.WriteEndDocument()
            ' Closing the writer also closes the underlying stream, which releases the file so
            ' that file.Load in the Finally block can open it.
            writer.Close()

        Catch vError As DirectoryNotFoundException


            ' After the folder is created, the same empty skeleton is written, so the Finally
            ' block always finds a document with a root element to load.
            Directory.CreateDirectory(Path.GetDirectoryName(pfad))

            Dim fs As StreamWriter = New StreamWriter(pfad)
            Dim writer As XmlTextWriter = New XmlTextWriter(fs)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)

            writer.WriteEndElement()


            ' aktive Klassen schließen
            writer.WriteEndDocument()
            writer.Close()

        Finally
            '*** neue Elemente hinzufügen"  ***
            file = New XmlDocument

            ' bestehende Datei laden
            file.Load(pfad)

            ' Every child name created below must equal a name upLesenXml queries with "//". A
            ' renamed element makes the reader fail at that field.
            Dim wurzel As XmlElement = file.CreateElement("frmNettolohn")

            With wurzel

                Dim BruttooderVBez = file.CreateElement("BruttooderVBez")
                ' The checked button's caption is written, and rbVBez is the fallback whenever
                ' rbArbeitslohn is not checked. The reader compares against these same captions.
                If rbArbeitslohn.Checked = True Then
                    BruttooderVBez.InnerText = rbArbeitslohn.Text
                Else
                    BruttooderVBez.InnerText = rbVBez.Text
                End If
                wurzel.AppendChild(BruttooderVBez)

                Dim bruttolohn = file.CreateElement("Bruttolohn")
                bruttolohn.InnerText = itxtBrutto.Text
                wurzel.AppendChild(bruttolohn)

                Dim versorgungsbezüge = file.CreateElement("Versorgungsbezüge")
                versorgungsbezüge.InnerText = itxtVBEZ.Text
                wurzel.AppendChild(versorgungsbezüge)

                Dim Bezugsdauer = file.CreateElement("Bezugsdauer")
                ' CStr formats the spinner's Decimal in the current culture, and CType in
                ' upLesenXml parses it back the same way.
                Bezugsdauer.InnerText = CStr(Me.sbZMVB.Value)
                wurzel.AppendChild(Bezugsdauer)

                Dim Laufzeitbeginn = file.CreateElement("Laufzeitbeginn")
                Laufzeitbeginn.InnerText = CStr(Me.sbVFBJahr.Value)
                wurzel.AppendChild(Laufzeitbeginn)

                Dim BetragErstmonat = file.CreateElement("BetragErstmonat")
                BetragErstmonat.InnerText = itxtBetragErstmonat.Text
                wurzel.AppendChild(BetragErstmonat)


                Dim SonderzahlungenErstjahr = file.CreateElement("SonderzahlungenErstjahr")
                SonderzahlungenErstjahr.InnerText = itxtVBEZS.Text
                wurzel.AppendChild(SonderzahlungenErstjahr)

                Dim jahr = file.CreateElement("Jahr")
                jahr.InnerText = CStr(Me.sbJahr.Value)
                wurzel.AppendChild(jahr)

                Dim halbjahr = file.CreateElement("Halbjahr")
                If rbHj1.Checked = True Then halbjahr.InnerText = rbHj1.Text Else halbjahr.InnerText = rbHj2.Text
                wurzel.AppendChild(halbjahr)

                Dim zeitraum = file.CreateElement("Zeitraum")
                zeitraum.InnerText = CStr(Me.cbZeitraum.SelectedItem)
                wurzel.AppendChild(zeitraum)

                Dim freibetrag = file.CreateElement("Freibetrag")
                freibetrag.InnerText = itxtFreibetrag.Text
                wurzel.AppendChild(freibetrag)

                Dim hinzurechnungsbetrag = file.CreateElement("Hinzurechnungsbetrag")
                hinzurechnungsbetrag.InnerText = itxtHinzu.Text
                wurzel.AppendChild(hinzurechnungsbetrag)

                Dim Tabelle = file.CreateElement("Tabelle")
                ' Tabelle is written as "Besondere" whenever rbAllgemeine is unchecked, so this
                ' element is never left empty.
                If rbAllgemeine.Checked = True Then Tabelle.InnerText = "Allgemeine" Else Tabelle.InnerText = "Besondere"
                wurzel.AppendChild(Tabelle)

                Dim Kinderfreibeträge = file.CreateElement("Kinderfreibeträge")
                Kinderfreibeträge.InnerText = CStr(Me.sbKinderFB.Value)
                wurzel.AppendChild(Kinderfreibeträge)

                Dim ZahlderKinder = file.CreateElement("ZahlderKinder")
                ZahlderKinder.InnerText = CStr(Me.sbKiGeld.Value)
                wurzel.AppendChild(ZahlderKinder)

                Dim altersEntlastung = file.CreateElement("Altersentlastungsbetrag")
                If chkAltersEB.Checked = True Then altersEntlastung.InnerText = "Ja" Else altersEntlastung.InnerText = "Nein"
                wurzel.AppendChild(altersEntlastung)

                Dim AltersentlastungsbetragJahr = file.CreateElement("AltersentlastungsbetragJahr")
                AltersentlastungsbetragJahr.InnerText = CStr(Me.sbAltersEB2006Jahr.Value)
                wurzel.AppendChild(AltersentlastungsbetragJahr)

                Dim Abweichentgelt = file.CreateElement("Abweichentgelt")
                Abweichentgelt.InnerText = itxtAbweichEntgelt.Text
                wurzel.AppendChild(Abweichentgelt)

                Dim EntgeltandDV = file.CreateElement("EntgeltandDV")
                EntgeltandDV.InnerText = itxtAndDV.Text
                wurzel.AppendChild(EntgeltandDV)


                Dim Kvsatz = file.CreateElement("KV-Satz")
                Kvsatz.InnerText = CStr(Me.sbKV.Value)
                wurzel.AppendChild(Kvsatz)

                Dim Bemessungsgrundlage = file.CreateElement("Bemessungsgrundlage")
                Bemessungsgrundlage.InnerText = CStr(Me.cbBundesländer.SelectedItem)
                wurzel.AppendChild(Bemessungsgrundlage)

                Dim Gleitzone = file.CreateElement("Gleitzone")
                If chkMinijob800.Checked Then Gleitzone.InnerText = "Ja" Else Gleitzone.InnerText = "Nein"
                wurzel.AppendChild(Gleitzone)

                Dim GleitzoneGültigkeit = file.CreateElement("GleitzoneGültigkeit")
                ' If neither button is checked, the element is written with empty text, and
                ' reading it back changes neither button.
                If rbMinijob800alle.Checked Then GleitzoneGültigkeit.InnerText = "alle SV-Zweige"
                If rbMinijob800ohneRV.Checked Then GleitzoneGültigkeit.InnerText = "ohne RV"
                wurzel.AppendChild(GleitzoneGültigkeit)

                Dim GleitzoneGültigkeit2006 = file.CreateElement("GleitzoneGültigkeit2006")
                ' The half-year choice is stored only for 2006. For any other year the element is
                ' still written, but it stays empty.
                If Me.sbJahr.Value = 2006 Then
                    If rbMinijob20061.Checked Then GleitzoneGültigkeit2006.InnerText = "1. Halbjahr"
                    If rbMinijob20062.Checked Then GleitzoneGültigkeit2006.InnerText = "2. Halbjahr"
                End If
                wurzel.AppendChild(GleitzoneGültigkeit2006)

                Dim lohnsteuer = file.CreateElement("Lohnsteuer")
                If chkLohnsteuer.Checked = True Then lohnsteuer.InnerText = "Ja" Else lohnsteuer.InnerText = "Nein"
                wurzel.AppendChild(lohnsteuer)

                Dim Steuerklasse = file.CreateElement("Steuerklasse")
                Steuerklasse.InnerText = CStr(Me.cbStKl.SelectedItem)
                wurzel.AppendChild(Steuerklasse)

                Dim kirchensteuer = file.CreateElement("Kirchensteuer")
                If chkKiSt.Checked = True Then kirchensteuer.InnerText = "Ja" Else kirchensteuer.InnerText = "Nein"
                wurzel.AppendChild(kirchensteuer)

                Dim kirchensteuersatz = file.CreateElement("Kirchensteuersatz")
                ' If neither rate button is checked, the element stays empty.
                If rbKiSt8.Checked Then kirchensteuersatz.InnerText = "8"
                If rbKiSt9.Checked Then kirchensteuersatz.InnerText = "9"
                wurzel.AppendChild(kirchensteuersatz)

                Dim solizuschlag = file.CreateElement("Solidaritätszuschlag")
                If chkSolZ.Checked Then solizuschlag.InnerText = "Ja" Else solizuschlag.InnerText = "Nein"
                wurzel.AppendChild(solizuschlag)

                Dim rentenversicherung = file.CreateElement("Rentenversicherung")
                If chkRentenV.Checked Then rentenversicherung.InnerText = "Ja" Else rentenversicherung.InnerText = "Nein"
                wurzel.AppendChild(rentenversicherung)


                Dim Arbeitslosenversicherung = file.CreateElement("Arbeitslosenversicherung")
                If chkALU.Checked Then Arbeitslosenversicherung.InnerText = "Ja" Else Arbeitslosenversicherung.InnerText = "Nein"
                wurzel.AppendChild(Arbeitslosenversicherung)

                Dim Pflegeversicherung = file.CreateElement("Pflegeversicherung")
                If chkPflegeV.Checked Then Pflegeversicherung.InnerText = "Ja" Else Pflegeversicherung.InnerText = "Nein"
                wurzel.AppendChild(Pflegeversicherung)

                Dim PVSatz = file.CreateElement("PV-Satz")
                ' The rates are written as literal strings with a decimal comma, the exact values
                ' upLesenXml looks for.
                If rbPVSatz1.Checked = True Then
                    PVSatz.InnerText = "1,7"
                End If
                If rbPVSatz2.Checked = True Then
                    PVSatz.InnerText = "1,95"
                End If
                wurzel.AppendChild(PVSatz)

                Dim Kranken = file.CreateElement("Krankenversicherung")
                If chkKrankenV.Checked Then Kranken.InnerText = "Ja" Else Kranken.InnerText = "Nein"
                wurzel.AppendChild(Kranken)

                Dim kindergeld = file.CreateElement("Kindergeld")
                If chkKiGeld.Checked Then kindergeld.InnerText = "Ja" Else kindergeld.InnerText = "Nein"
                wurzel.AppendChild(kindergeld)

                Dim Netto = file.CreateElement("ZuAbzug")
                If rbNettoZuschlag.Checked Then Netto.InnerText = "zuzüglich"
                If rbNettoAbzug.Checked Then Netto.InnerText = "abzüglich"
                wurzel.AppendChild(Netto)

                Dim Netto2 = file.CreateElement("BetragZuAbzug")
                ' The adjustment amount is stored as raw text from the field, without any number
                ' formatting.
                Netto2.InnerText = itxtNettozuschlag.Text
                wurzel.AppendChild(Netto2)


                Dim Auswahlzielbetrag = file.CreateElement("AuswahlZielbetrag")
                Auswahlzielbetrag.InnerText = CStr(cbZielbetrag.SelectedItem)
                wurzel.AppendChild(Auswahlzielbetrag)

                Dim Zielbetrag = file.CreateElement("Zielbetrag")
                Zielbetrag.InnerText = itxtZielbetrag.Text
                wurzel.AppendChild(Zielbetrag)

            End With


            ' DocumentElement is the ProgrammnameSpeichern root written in the first phase, so the
            ' new element becomes its only child.
            file.DocumentElement.AppendChild(wurzel)

            '  file in den gewünschten Speicherort schreiben

            file.Save(pfad)


        End Try

    End Sub

    ''' <summary>
    ''' Reads the short settings file under root, which holds only the assessment region and the
    ''' church-tax rate. On a missing folder or file, the handler sets defaults and leaves with Exit
    ''' Sub. Any other exception also applies the defaults, then falls through to the lines after
    ''' the Try.
    ''' </summary>
    Public Overrides Sub uplesenxmlStandard()

        Dim pfad As String
        Dim file As XmlDocument

        pfad = root & "\EinstellungenNettolohn.xml"

        file = New XmlDocument

        'Datei laden
        Try
            file.Load(pfad)

            ' Root Element auslesen

            cbBundesländer.SelectedItem = file.SelectSingleNode("//Bemessungsgrundlage").InnerText
            If file.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
            If file.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True

        Catch vError As DirectoryNotFoundException


            ' The root folder is created so that upSpeichernxmlStandard can write the settings
            ' file later.
            Directory.CreateDirectory(root)

            ' Same defaults as in upLesenXml, except for the year.
            Me.sbJahr.Value = 2016

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

            Exit Sub

        Catch vError As FileNotFoundException


            Me.sbJahr.Value = 2016

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

            Exit Sub

        Catch vError As Exception


            ' This handler has no Exit Sub, so the three assignments after End Try run again with
            ' the same values.
            Me.sbJahr.Value = 2016

            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
            cbZielbetrag.SelectedItem = "Nettolohn"

            cbBundesländer.SelectedItem = "alte Bundesländer"

        End Try


        cbZeitraum.SelectedItem = "Monat"
        cbStKl.SelectedItem = "I"
        cbZielbetrag.SelectedItem = "Nettolohn"


    End Sub
    ''' <summary>
    ''' Writes the short settings file with the same two-phase pattern as upSpeichernXml. It first
    ''' writes an empty ProgrammnameSpeichern root, then reloads it and appends a frmNettolohn
    ''' element that holds only the region and the church-tax rate.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()


        Dim file As XmlDocument
        Dim pfad As String
        pfad = root & "\EinstellungenNettolohn.xml"

        Try

            Dim fs As StreamWriter = New StreamWriter(pfad)
            Dim writer As XmlTextWriter = New XmlTextWriter(fs)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)

            writer.WriteEndElement()


            ' aktive Klassen schließen
            writer.WriteEndDocument()
            writer.Close()

        Catch vError As DirectoryNotFoundException


            ' If the folder under root is missing, it is created and the empty skeleton is written
            ' again, so the Finally block has a document to load.
            Directory.CreateDirectory(root)

            Dim fs As StreamWriter = New StreamWriter(pfad)
            Dim writer As XmlTextWriter = New XmlTextWriter(fs)

            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)

            writer.WriteEndElement()


            ' aktive Klassen schließen
            writer.WriteEndDocument()
            writer.Close()

        Finally
            '*** neue Elemente hinzufügen"  ***
            file = New XmlDocument

            ' bestehende Datei laden
            file.Load(pfad)

            Dim wurzel As XmlElement = file.CreateElement("frmNettolohn")

            With wurzel


                ' CStr of the selected list entry gives the text that uplesenxmlStandard later
                ' assigns back as SelectedItem.
                Dim bemessungsgrundlage = file.CreateElement("Bemessungsgrundlage")
                bemessungsgrundlage.InnerText = CStr(cbBundesländer.SelectedItem)
                wurzel.AppendChild(bemessungsgrundlage)

                Dim kirchensteuersatz = file.CreateElement("Kirchensteuersatz")
                ' If neither rate button is checked, the element stays empty, and reading it back
                ' leaves both buttons unchanged.
                If rbKiSt8.Checked = True Then kirchensteuersatz.InnerText = "8"
                If rbKiSt9.Checked = True Then kirchensteuersatz.InnerText = "9"
                wurzel.AppendChild(kirchensteuersatz)

            End With


            ' The element is appended under the freshly written root, which is then saved over the
            ' same path, replacing its previous contents.
            file.DocumentElement.AppendChild(wurzel)
            '  file in den gewünschten Speicherort schreiben

            file.Save(pfad)

        End Try

    End Sub

#End Region

End Class
