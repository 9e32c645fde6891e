' Implements a settings dialog that persists two preferences to EinstellungenAllgemein.xml under
' clMain.root: which window the program opens at start and whether the title image is shown. On
' load, upLesenXml reads the file and presets one radio button and the checkbox, falling back to
' the main-menu window with title image on any error. On save, upSpeichernXml first overwrites the
' file with an empty KompaktRechner root element, then reloads it and appends a frmEinstellungen
' element holding Startfenster and Titelbild. The text values written on save must match the
' strings compared on load, or the saved choice is not restored.
Imports System.IO
Imports System.Xml

Public Class frmEinstellungen
    ''' <summary>
    ''' Escape closes the dialog without calling upSpeichernXml, so changes are discarded.
    ''' </summary>
    Private Sub frmEinstellungen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>
    ''' Captions are filled in first, then the stored settings are applied to the controls.
    ''' </summary>
    Private Sub frmEinstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Programmeinstellungen - " & clMain.Programmname & " - " & clMain.Verlagsname
        lblErläuterung.Text = "Standardmäßig startet " & clMain.ProgrammnameKurz & " mit dem Titelbild und wechselt dann automatisch zu """ & clMain.ProgrammnameKurz & " - Desktop"". Sie können aber auch ein  anderes Fenster als Startfenster festlegen. Wählen Sie dazu aus der nachstehenden Liste das gewünschte Fenster aus und klicken Sie auf den Button ""Speichern""."
        Call upLesenXml()
        slVersion.Text = clMain.Versionsdatum
        ' String concatenation turns the integer into text, giving "Einkommensteuertarife
        ' 1958-2016".
        rbEinkommensteuertarifevor96.Text = "Einkommensteuertarife 1958-" & 2016
    End Sub
    Private Sub cmdAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbbrechen.Click
        Close()
    End Sub
    ''' <summary>
    ''' Reads the settings file and sets the controls. It does not return a value and does not
    ''' rethrow errors.
    ''' </summary>
    Private Sub upLesenXml()
        Dim xmlDoc As XmlDocument
        Dim FILENAME As String

        FILENAME = clMain.root & "\" & "EinstellungenAllgemein.xml"
        xmlDoc = New XmlDocument
        ' Setting XmlResolver to Nothing stops the document from resolving external resources such
        ' as DTDs while loading.
        xmlDoc.XmlResolver = Nothing

        Try
            xmlDoc.Load(FILENAME)

            ' Each test re-queries the first Startfenster element anywhere in the document. A
            ' value that matches none of these strings leaves the radio buttons in their designer
            ' state.
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Lohnsteuer" Then
                rbLohnsteuertabellen.Checked = True
            End If

            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Gratifikation" Then
                rbGratifikation.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Einkommensteuer" Then
                rbEinkommensteuertabellen.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "ESt-Tarife" Then
                rbEinkommensteuertarifevor96.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Familienleistungsausgleich" Then
                rbFamilienleistungsausgleich.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Versorgungsfreibetrag" Then
                rbVersorgungsfreibetrag.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Lohnpfändung" Then
                rbLohnpfändung.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Nettolohnberechnung" Then
                rbNettolohnberechnung.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Nettolohnberechnungab2010" Then
                rbNettolohnab2010.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Lohnsteuerklassenwahl" Then
                rbLohnsteuerklassenwahl.Checked = True
            End If
            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Hauptmenü" Then
                rbHauptmenü.Checked = True
            End If


            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Mutterschaftsfristen" Then
                rbFristen.Checked = True
            End If

            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Mutterschaftsgeld" Then
                rbGeld.Checked = True
            End If

            If xmlDoc.SelectSingleNode("//Startfenster").InnerText = "Mutterschaftslohn" Then
                rbLohn.Checked = True
            End If


            ' Any text other than exactly "Ja", including "ja" or an empty string, unchecks the
            ' checkbox.
            If xmlDoc.SelectSingleNode("//Titelbild").InnerText = "Ja" Then
                chkTitelbild.Checked = True
            Else : chkTitelbild.Checked = False
            End If


        Catch exc As DirectoryNotFoundException
            ' The folder is created here so a later save can write the file. The controls then get
            ' the same defaults as when the file is missing.
            Directory.CreateDirectory(clMain.root)

            rbHauptmenü.Checked = True
            chkTitelbild.Checked = True
        Catch exc1 As FileNotFoundException
            rbHauptmenü.Checked = True
            chkTitelbild.Checked = True
        Catch exc2 As Exception
            ' This also covers a file without a Startfenster or Titelbild element:
            ' SelectSingleNode returns Nothing, and reading InnerText throws.
            rbHauptmenü.Checked = True
            chkTitelbild.Checked = True
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the whole settings file, so only the block produced here survives a save.
    ''' </summary>
    Private Sub upSpeichernXml()
        Dim sw As StreamWriter
        Dim xtw As XmlTextWriter
        Dim FILENAME As String
        Dim oFrm As XmlElement, oChildStart As XmlElement, oChildTitel As XmlElement
        Dim oDoc As XmlDocument
        FILENAME = clMain.root & "\" & "EinstellungenAllgemein.xml"
        Try

        ' StreamWriter truncates any existing file, leaving only an XML declaration and an empty
        ' KompaktRechner root element.
        sw = New StreamWriter(FILENAME)
        xtw = New XmlTextWriter(sw)
        xtw.WriteStartDocument()
        xtw.WriteStartElement("KompaktRechner")
        xtw.WriteEndElement()
        xtw.WriteEndDocument()
        xtw.Close()

        Catch exc As DirectoryNotFoundException
            ' When the folder is missing, it is created and the file is opened again. The first
            ' writer pair only creates an empty file, and the second writes the skeleton document.
            Directory.CreateDirectory(clMain.root)

            sw = New StreamWriter(FILENAME)
            xtw = New XmlTextWriter(sw)
            xtw.Close()

            sw = New StreamWriter(FILENAME)
            xtw = New XmlTextWriter(sw)

            xtw.WriteStartDocument()
            xtw.WriteStartElement("KompaktRechner")
            xtw.WriteEndElement()
            xtw.WriteEndDocument()
            xtw.Close()
        Finally
            ' The Finally block runs after either path and reloads the skeleton just written, so
            ' DocumentElement is the empty KompaktRechner element.
            oDoc = New XmlDocument
            oDoc.XmlResolver = Nothing
            oDoc.Load(FILENAME)
            oFrm = oDoc.CreateElement("frmEinstellungen")

            oChildStart = oDoc.CreateElement("Startfenster")


            ' The radio buttons are tested in sequence, so a later match overwrites an earlier
            ' one. If none is checked, Startfenster is written with empty text, which upLesenXml
            ' then matches to no button.
            If rbLohnsteuertabellen.Checked = True Then
                oChildStart.InnerText = "Lohnsteuer"
            End If

            If rbGratifikation.Checked = True Then
                oChildStart.InnerText = "Gratifikation"
            End If

            If rbEinkommensteuertabellen.Checked = True Then
                oChildStart.InnerText = "Einkommensteuer"
            End If
            If rbEinkommensteuertarifevor96.Checked = True Then
                oChildStart.InnerText = "ESt-Tarife"
            End If
            If rbFamilienleistungsausgleich.Checked = True Then
                oChildStart.InnerText = "Familienleistungsausgleich"
            End If
            If rbVersorgungsfreibetrag.Checked = True Then
                oChildStart.InnerText = "Versorgungsfreibetrag"
            End If
            If rbLohnpfändung.Checked = True Then
                oChildStart.InnerText = "Lohnpfändung"
            End If

            If rbNettolohnberechnung.Checked = True Then
                oChildStart.InnerText = "Nettolohnberechnung"
            End If

            If rbNettolohnab2010.Checked = True Then
                oChildStart.InnerText = "Nettolohnberechnungab2010"
            End If

            If rbLohnsteuerklassenwahl.Checked = True Then
                oChildStart.InnerText = "Lohnsteuerklassenwahl"
            End If


            If rbFristen.Checked = True Then
                oChildStart.InnerText = "Mutterschaftsfristen"
            End If

            If rbGeld.Checked = True Then
                oChildStart.InnerText = "Mutterschaftsgeld"
            End If

            If rbLohn.Checked = True Then
                oChildStart.InnerText = "Mutterschaftslohn"
            End If

            If rbHauptmenü.Checked = True Then
                oChildStart.InnerText = "Hauptmenü"
            End If
            oFrm.AppendChild(oChildStart)


            oChildTitel = oDoc.CreateElement("Titelbild")


            ' The strings "Ja" and "Nein" are the only values written here, and upLesenXml tests
            ' only for "Ja".
            If chkTitelbild.Checked Then
                oChildTitel.InnerText = "Ja"
            Else : oChildTitel.InnerText = "Nein"
            End If
            oFrm.AppendChild(oChildTitel)
            oChildStart = Nothing

            ' The element is appended under the root and saved to the same path. For example,
            ' choosing Gratifikation with the title image gives a file containing
            ' KompaktRechner/frmEinstellungen/Startfenster = "Gratifikation" and Titelbild = "Ja".
            oDoc.DocumentElement.AppendChild(oFrm)
            oDoc.Save(FILENAME)
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens before Close, so the file is written before the dialog is gone.
    ''' </summary>
    Private Sub cmdSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Call upSpeichernXml()
        Close()
    End Sub


End Class
