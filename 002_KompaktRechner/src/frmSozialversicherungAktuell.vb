' Lets the user review and overwrite the social-insurance figures for the year MaxJahr. These are
' held in shared tables indexed by year, and the ceilings also take a second index of 0 or 1. Load
' copies the table values into the text boxes and clears Reset. Zurücksetzen refills only the
' boxes with what ParameterSV produces and sets Reset. Speichern parses every box back into the
' tables, sets Anmerkung and writes the figures to an XML file under root, while Abbrechen and
' Escape close without touching the tables. The factor box filters keystrokes and rolls back any
' text that breaks its number pattern, using the text and caret saved by its key handler.
Imports System.IO
Imports System.Xml

Public Class frmSozialversicherungAktuell

    Private Wert As Object
    ''' <summary>
    ''' Text of the factor box captured just before each key press, so TextChanged can restore it
    ''' when the new text breaks the pattern. LastStart holds the caret position from the same
    ''' moment, kept as a string and converted back to an integer on restore.
    ''' </summary>
    Private Last As String
    Private LastStart As String

    ''' <summary>
    ''' The snapshot must be taken before ParameterSV runs, because the MaxJahr entries are read
    ''' into the fields right after that call and then put back from the snapshot.
    ''' </summary>
    Private Sub cmdZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZurücksetzen.Click

        ' Only the fields are refilled; the shared tables keep their values. Nothing is written to disk until
        ' Speichern is clicked.
        Dim alt() As Object = {PensionAssessmentCeiling(MaxJahr, 0), PensionAssessmentCeiling(MaxJahr, 1), _
            UnemploymentAssessmentCeiling(MaxJahr, 0), UnemploymentAssessmentCeiling(MaxJahr, 1), _
            HealthAssessmentCeiling(MaxJahr, 0), HealthAssessmentCeiling(MaxJahr, 1), _
            CareAssessmentCeiling(MaxJahr, 0), CareAssessmentCeiling(MaxJahr, 1), _
            BeitragssatzRV(MaxJahr), BeitragssatzAV(MaxJahr), BeitragssatzKV(MaxJahr), KVSonderbeitragSatz(MaxJahr), _
            BeitragssatzPV(MaxJahr), BeitragssatzPV2(MaxJahr), Faktor(MaxJahr)}
        ParameterSV()
        itxtRValt.Text = PensionAssessmentCeiling(MaxJahr, 0)
        itxtAValt.Text = UnemploymentAssessmentCeiling(MaxJahr, 0)
        itxtKValt.Text = HealthAssessmentCeiling(MaxJahr, 0)
        itxtPValt.Text = CareAssessmentCeiling(MaxJahr, 0)

        itxtRVneu.Text = PensionAssessmentCeiling(MaxJahr, 1)
        itxtAVneu.Text = UnemploymentAssessmentCeiling(MaxJahr, 1)
        itxtKVneu.Text = HealthAssessmentCeiling(MaxJahr, 1)
        itxtPVneu.Text = CareAssessmentCeiling(MaxJahr, 1)

        itxtRVSatz.Text = Format(BeitragssatzRV(MaxJahr), "0.00")
        itxtAVSatz.Text = Format(BeitragssatzAV(MaxJahr), "0.00")
        itxtKVSatz.Text = Format(BeitragssatzKV(MaxJahr), "0.00")
        itxtKVSonderbeitrag.Text = Format(KVSonderbeitragSatz(MaxJahr), "0.00")
        itxtPVSatz.Text = Format(BeitragssatzPV(MaxJahr), "0.00")
        itxtPVSatz2.Text = Format(BeitragssatzPV2(MaxJahr), "0.00")
        itxtGleitzonenfaktor.Text = Format(Faktor(MaxJahr), "0.0000")

        ' Only these fifteen MaxJahr entries are put back. This leaves the shared tables as they
        ' were before the click, so Abbrechen after a reset changes nothing.
        PensionAssessmentCeiling(MaxJahr, 0) = alt(0)
        PensionAssessmentCeiling(MaxJahr, 1) = alt(1)
        UnemploymentAssessmentCeiling(MaxJahr, 0) = alt(2)
        UnemploymentAssessmentCeiling(MaxJahr, 1) = alt(3)
        HealthAssessmentCeiling(MaxJahr, 0) = alt(4)
        HealthAssessmentCeiling(MaxJahr, 1) = alt(5)
        CareAssessmentCeiling(MaxJahr, 0) = alt(6)
        CareAssessmentCeiling(MaxJahr, 1) = alt(7)
        BeitragssatzRV(MaxJahr) = alt(8)
        BeitragssatzAV(MaxJahr) = alt(9)
        BeitragssatzKV(MaxJahr) = alt(10)
        KVSonderbeitragSatz(MaxJahr) = alt(11)
        BeitragssatzPV(MaxJahr) = alt(12)
        BeitragssatzPV2(MaxJahr) = alt(13)
        Faktor(MaxJahr) = alt(14)

        ' Reset stays True until the form is loaded again. A later save therefore records the
        ' not-changed note, even if fields were edited after the reset.
        Reset = True

        MsgBox("Die sozialversicherungsrechtlichen Kennzahlen für " & MaxJahr & " wurden wieder auf die fest einprogrammierten Werte zurückgesetzt!" & vbNewLine & _
               "Klicken Sie auf die Schaltfläche ""Speichern"", wenn diese Werte abgespeichert werden sollen." & vbNewLine & _
               "Falls Sie die Werte nicht speichern wollen, klicken Sie auf ""Abbrechen"".", MsgBoxStyle.OkOnly, Programmname & ": " & "Bitte beachten Sie ...")
    End Sub

    Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click

        ' Reset is True only when Zurücksetzen was clicked since Load, and then the note says the
        ' figures were never changed. Otherwise the note carries the current date and time.
        If Reset = True Then
            Anmerkung = "Die sozialversicherungsrechtlichen Kennzahlen wurden bislang nicht nachträglich geändert."
        Else
            Anmerkung = "Die sozialversicherungsrechtlichen Kennzahlen wurden am " & Now() & " nachträglich geändert."
        End If


        ' Every box is parsed with BETRAG and written into the MaxJahr entries before the file is
        ' written, because upSpeichernXml reads the tables, not the boxes.
        PensionAssessmentCeiling(MaxJahr, 0) = BETRAG(itxtRValt.Text)
        PensionAssessmentCeiling(MaxJahr, 1) = BETRAG(itxtRVneu.Text)
        BeitragssatzRV(MaxJahr) = BETRAG(itxtRVSatz.Text)

        UnemploymentAssessmentCeiling(MaxJahr, 0) = BETRAG(itxtAValt.Text)
        UnemploymentAssessmentCeiling(MaxJahr, 1) = BETRAG(itxtAVneu.Text)
        BeitragssatzAV(MaxJahr) = BETRAG(itxtAVSatz.Text)

        HealthAssessmentCeiling(MaxJahr, 0) = BETRAG(itxtKValt.Text)
        HealthAssessmentCeiling(MaxJahr, 1) = BETRAG(itxtKVneu.Text)
        BeitragssatzKV(MaxJahr) = BETRAG(itxtKVSatz.Text)
        KVSonderbeitragSatz(MaxJahr) = BETRAG(itxtKVSonderbeitrag.Text)

        CareAssessmentCeiling(MaxJahr, 0) = BETRAG(itxtPValt.Text)
        CareAssessmentCeiling(MaxJahr, 1) = BETRAG(itxtPVneu.Text)
        BeitragssatzPV(MaxJahr) = BETRAG(itxtPVSatz.Text)
        BeitragssatzPV2(MaxJahr) = BETRAG(itxtPVSatz2.Text)

        Faktor(MaxJahr) = BETRAG(itxtGleitzonenfaktor.Text)

        ' Any exception from writing the file other than the handled missing directory propagates
        ' out of this handler. The confirmation and Close are then skipped, while the tables
        ' already hold the new values.
        upSpeichernXml()

        MsgBox("Die eingegebenen sozialversicherungsrechtlichen Kennzahlen für " & MaxJahr & " wurden gespeichert.", MsgBoxStyle.OkOnly, Programmname & ": " & "Bitte beachten Sie ...")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without parsing the boxes, so the shared tables keep the values they had when the
    ''' form opened.
    ''' </summary>
    Private Sub cmdAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbrechen.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Escape behaves like Abbrechen.
    ''' </summary>
    Private Sub frmSozialversicherungAktuell_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frmSozialversicherungAktuell_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub frmSozialversicherungAktuell_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim strMeldung As String

        Me.Text = "Sozialversicherung aktualisieren - " & Programmname & " - " & Verlagsname

        strMeldung = "Die  für das Jahr " & MaxJahr & " programmseitig verwendeten sozialversicherungs-rechtlichen Kennzahlen basieren auf dem maßgeblichen Gesetztesentwurf vom November " & 2015 & ". "
        strMeldung = strMeldung & "Zum Zeitpunkt der Produktion des Programms stand der (zustimmende) Beschluss des Bundesrats noch aus. "
        strMeldung = strMeldung & "Sollten gegenüber diesen programmseitig eingestellten Werten Änderungen erforderlich werden, können Sie " & ProgrammnameKurz & " insoweit aktualisieren."
        strMeldung = strMeldung & "Tragen Sie dazu in den entsprechenden Feldern dieses Fensters die geänderten Daten für das Jahr " & MaxJahr & " ein und klicken Sie auf die Schaltfäche ""Speichern"". "
        strMeldung = strMeldung & "Falls Sie eine Änderung jetzt nicht vornehmen möchten, dann klicken Sie auf die Schaltfläche ""Abbrechen"". " & vbNewLine & vbNewLine
        strMeldung = strMeldung & "Anmerkung:" & vbNewLine & Anmerkung

        lblText.Text = strMeldung

        ' Cleared on each load, so a save records a change unless Zurücksetzen is clicked while
        ' this form is open.
        Reset = False

        ' Ceilings use the default conversion to text, rates get two decimals and the factor four,
        ' which matches the four-digit limit the factor box enforces while typing.
        itxtRValt.Text = PensionAssessmentCeiling(MaxJahr, 0)
        itxtRVneu.Text = PensionAssessmentCeiling(MaxJahr, 1)
        itxtRVSatz.Text = Format(BeitragssatzRV(MaxJahr), "0.00")

        itxtAValt.Text = UnemploymentAssessmentCeiling(MaxJahr, 0)
        itxtAVneu.Text = UnemploymentAssessmentCeiling(MaxJahr, 1)
        itxtAVSatz.Text = Format(BeitragssatzAV(MaxJahr), "0.00")

        itxtKValt.Text = HealthAssessmentCeiling(MaxJahr, 0)
        itxtKVneu.Text = HealthAssessmentCeiling(MaxJahr, 1)
        itxtKVSatz.Text = Format(BeitragssatzKV(MaxJahr), "0.00")
        itxtKVSonderbeitrag.Text = Format(KVSonderbeitragSatz(MaxJahr), "0.00")

        itxtPValt.Text = CareAssessmentCeiling(MaxJahr, 0)
        itxtPVneu.Text = CareAssessmentCeiling(MaxJahr, 1)
        itxtPVSatz.Text = Format(BeitragssatzPV(MaxJahr), "0.00")
        itxtPVSatz2.Text = Format(BeitragssatzPV2(MaxJahr), "0.00")

        itxtGleitzonenfaktor.Text = Format(Faktor(MaxJahr), "0.0000")

    End Sub

    ''' <summary>
    ''' Rebuilds the settings file from scratch on every save. The file is first overwritten with an
    ''' empty root element named by ProgrammnameSpeichern, then reloaded, given one
    ''' frmSozialversicherungAktuell element with one child per figure, and saved again. Any other
    ''' content the file had before is lost.
    ''' </summary>
    Private Sub upSpeichernXml()

        Dim strPfad As String
        Dim sw As StreamWriter
        Dim writer As XmlTextWriter

        strPfad = root & "\" & "EinstellungenSV.xml"
        Try
            ' Write a document that holds only the root element. The code after the Try block reloads it and
            ' adds the data under that root.
            sw = New StreamWriter(strPfad)
            writer = New XmlTextWriter(sw)
            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        Catch ex As System.IO.DirectoryNotFoundException
            System.IO.Directory.CreateDirectory(root)

            sw = New StreamWriter(strPfad)
            writer = New XmlTextWriter(sw)
            writer.WriteStartDocument()
            writer.WriteStartElement(ProgrammnameSpeichern)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()

        End Try
            'xml-datei laden und rootelement hinzufügen
            Dim doc As New XmlDocument
            Dim element, elementData As XmlElement

            ' Reloading the just-written file gives an XmlDocument whose DocumentElement is that
            ' empty root, and the data element is appended to it below.
            doc.Load(strPfad)

            element = doc.CreateElement("frmSozialversicherungAktuell")

            elementData = doc.CreateElement("Anmerkung")
            ' The note is derived from Reset in the same way as in cmdSpeichern, but with its own
            ' call to Now().
            If Reset = True Then
                elementData.InnerText = "Die sozialversicherungsrechtlichen Kennzahlen wurden bislang nicht nachträglich geändert."
            End If
            If Reset = False Then
                elementData.InnerText = "Die sozialversicherungsrechtlichen Kennzahlen wurden am " & Now() & " nachträglich geändert."
            End If
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGRValt")
            ' Values become text by implicit conversion, so any decimals use the separator of the
            ' current culture.
            elementData.InnerText = PensionAssessmentCeiling(MaxJahr, 0)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGRVneu")
            elementData.InnerText = PensionAssessmentCeiling(MaxJahr, 1)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("RVSatz")
            elementData.InnerText = BeitragssatzRV(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGAValt")
            elementData.InnerText = UnemploymentAssessmentCeiling(MaxJahr, 0)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGAVneu")
            elementData.InnerText = UnemploymentAssessmentCeiling(MaxJahr, 1)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("AVSatz")
            elementData.InnerText = BeitragssatzAV(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGKValt")
            elementData.InnerText = HealthAssessmentCeiling(MaxJahr, 0)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGKVneu")
            elementData.InnerText = HealthAssessmentCeiling(MaxJahr, 1)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("KVSatz")
            elementData.InnerText = BeitragssatzKV(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("KVSonderbeitrag")
            elementData.InnerText = KVSonderbeitragSatz(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGPValt")
            elementData.InnerText = CareAssessmentCeiling(MaxJahr, 0)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("BBGPVneu")
            elementData.InnerText = CareAssessmentCeiling(MaxJahr, 1)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("PVSatz1")
            elementData.InnerText = BeitragssatzPV(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("PVSatz2")
            elementData.InnerText = BeitragssatzPV2(MaxJahr)
            element.AppendChild(elementData)

            elementData = doc.CreateElement("Gleitzonenfaktor")
            elementData.InnerText = Faktor(MaxJahr)
            element.AppendChild(elementData)

            elementData = Nothing
            ' The element is attached to the root only after all sixteen children have been added.
            ' Save then overwrites the file at strPfad with the complete document.
            doc.DocumentElement.AppendChild(element)
            doc.Save(strPfad)

    End Sub

    ''' <summary>
    ''' Key filter for the factor box: it lets through only digits, a comma when the text has none
    ''' yet, and backspace, and swallows every other key. Text that arrives without a key press, or
    ''' passes this filter, is checked again in TextChanged.
    ''' </summary>
    Private Sub itxtGleitzonenfaktor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles itxtGleitzonenfaktor.KeyPress

        ' Saved before the key is applied, so TextChanged can roll back to the state before this
        ' key.
        Last = itxtGleitzonenfaktor.Text
        LastStart = itxtGleitzonenfaktor.SelectionStart
        e.Handled = True

        If Char.IsNumber(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If


        ' The check covers the whole text, not the selection, so typing a comma over a selected
        ' existing comma is blocked too.
        If e.KeyChar = ","c AndAlso itxtGleitzonenfaktor.Text.IndexOf(",") = -1 Then
            e.Handled = False
            Exit Sub
        End If

        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
            Exit Sub
        End If


    End Sub


    ''' <summary>
    ''' Rolls the factor box back to Last and LastStart when the new text breaks one of three rules.
    ''' Setting Text here raises TextChanged again, this time with the restored text.
    ''' </summary>
    Private Sub itxtGleitzonenfaktor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles itxtGleitzonenfaktor.TextChanged

        Dim Kom As Integer

        ' A leading comma, as in ",5", is rejected.
        If itxtGleitzonenfaktor.Text.StartsWith(",") Then
            itxtGleitzonenfaktor.Text = Last
            itxtGleitzonenfaktor.SelectionStart = LastStart
        End If

        ' A leading zero must be the whole text or be followed by the comma: "0" and "0,25" pass,
        ' while "05" is rolled back.
        If itxtGleitzonenfaktor.Text.StartsWith("0") And itxtGleitzonenfaktor.Text.StartsWith("0,") = False And itxtGleitzonenfaktor.TextLength > 1 Then
            itxtGleitzonenfaktor.Text = Last
            itxtGleitzonenfaktor.SelectionStart = LastStart
        End If

        ' InStr is 1-based, so Length minus Kom counts the characters after the comma. For
        ' "0,12345" that is 7 - 2 = 5, more than 4, so the text is rolled back. For "0,1234" it
        ' gives 4, and the text stays.
        Kom = InStr(1, itxtGleitzonenfaktor.Text, ",")
        If Kom > 0 Then
            If itxtGleitzonenfaktor.Text.Length - Kom > 4 Then
                itxtGleitzonenfaktor.Text = Last
                itxtGleitzonenfaktor.SelectionStart = LastStart
            End If
        End If
    End Sub

End Class
