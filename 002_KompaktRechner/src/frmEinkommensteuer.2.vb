' Stores and restores the form's church-tax rate, reruns EStAusgabe whenever an input changes, and
' prints a one-page summary of inputs and results. uplesenxmlStandard and upSpeichernxmlStandard
' share the file EinstellungenESt.xml under clMain.root. Saving rewrites that file with a
' KompaktRechner root holding one frmEinkommensteuer element, and loading looks for a
' Kirchensteuersatz node anywhere in it. Most change events on the inputs, as well as form
' activation and key presses, call EStAusgabe, so nothing here caches results in fields.
' Seite_PrintPage reads the same input controls and the result text boxes and lays out the page by
' moving a running Y position down, then places the footer at the bottom margin.
Imports System.Drawing.Printing

Partial Public Class frmEinkommensteuer
  Inherits KompaktRechner.Standartformular

'#Standarteinstellungen ========================================================================================================== Standarteinstellungen #


#Region "Standarteinstellungen"
  ''' <summary>
  ''' Auslesen Datei Standarteinstellungen
  ''' </summary>
  Public Overrides Sub uplesenxmlStandard()
    ' The path is built by plain concatenation, so clMain.root is expected to have no trailing
    ' backslash.
    Dim Datei As String = clMain.root & "\EinstellungenESt.xml"
    Dim oXML As New Xml.XmlDocument
    Try
      ' Standarteinstellungen
      oXML.Load(Datei)
      ' The XPath "//Kirchensteuersatz" matches the first such node at any depth. Values other
      ' than "8" or "9", including the empty text written when neither button was checked, leave
      ' both radio buttons unchanged. If the node is missing, SelectSingleNode returns Nothing,
      ' and reading InnerText throws a NullReferenceException that lands in the general Catch
      ' below.
      If oXML.SelectSingleNode("//Kirchensteuersatz").InnerText = "8" Then rbKiSt8.Checked = True
      If oXML.SelectSingleNode("//Kirchensteuersatz").InnerText = "9" Then rbKiSt9.Checked = True

    Catch ex As IO.DirectoryNotFoundException
      ' Only the directory is created here and the file is not read again. The church-tax buttons
      ' keep their designer state until the next save creates the file.
      IO.Directory.CreateDirectory(clMain.root)
      ' Every failure path resets the year selector to MaxJahr. The successful path does not touch
      ' sbJahr, so in that case the Load handler's value stands.
      sbJahr.Value = MaxJahr
    Catch ex As IO.FileNotFoundException
      sbJahr.Value = MaxJahr
    Catch ex As Exception
      sbJahr.Value = MaxJahr
    End Try
  End Sub ' uplesenxmlStandard

  ''' <summary>
  ''' Standarteinstellungen in Datei speichern
  ''' </summary>
  Public Overrides Sub upSpeichernxmlStandard()
    Dim Datei As String = clMain.root & "\EinstellungenESt.xml"
    Try
      ' The StreamWriter truncates any existing file. After this block the file holds only an
      ' empty KompaktRechner root, which the Finally block then fills, so earlier content in the
      ' file does not survive a save.
      Dim streamw As New IO.StreamWriter(Datei)
      Dim writer As New Xml.XmlTextWriter(streamw)
      ' WriteStartDocument emits the XML declaration. The declaration and the root element are all
      ' that XmlDocument.Load in the Finally block needs to succeed.
      writer.WriteStartDocument()
      writer.WriteStartElement("KompaktRechner")
      writer.WriteEndElement()
      writer.WriteEndDocument()
      writer.Close()
    Catch ex As IO.DirectoryNotFoundException
      ' This is a fallback for when clMain.root does not exist. It writes the same empty skeleton
      ' as the Try block.
      IO.Directory.CreateDirectory(clMain.root & "\Einstellungen")
      Dim streamw1 As New IO.StreamWriter(Datei)
      Dim writer1 As New Xml.XmlTextWriter(streamw1)
      writer1.WriteStartDocument()
      writer1.WriteStartElement("KompaktRechner")
      writer1.WriteEndElement()
      writer1.WriteEndDocument()
      writer1.Close()

    Finally
      ' This block runs after either branch. It reloads the skeleton just written so that the
      ' settings element can be added with the DOM API, and it relies on Datei existing and being
      ' well-formed at this point.
      Dim oXML As New Xml.XmlDocument
      oXML.Load(Datei)

      ' One frmEinkommensteuer element is added per save. Because the file was just recreated, the
      ' saved file contains exactly one such element.
      Dim cNode As Xml.XmlElement = oXML.CreateElement("frmEinkommensteuer")
      With cNode
        Dim tNode As Xml.XmlElement  ' node für attribute

        tNode = oXML.CreateElement("Kirchensteuersatz")
        ' The two buttons are tested independently. If neither is checked, the element is written
        ' with empty text, and loading that value later selects neither button.
        If rbKiSt8.Checked Then tNode.InnerText = "8"
        If rbKiSt9.Checked Then tNode.InnerText = "9"
        .AppendChild(tNode)
      End With ' cNode
      oXML.DocumentElement.AppendChild(cNode)

      ' Saving over the same path completes the round trip that uplesenxmlStandard reads back.
      oXML.Save(Datei)
    End Try
  End Sub ' upSpeichernxmlStandard
#End Region ' Standarteinstellungen

  '#Ausgabe = Controls =============================================================================================================================== Ausgabe = Controls #

#Region "Error - Standarteinstellungen - Ausgabe"

  ''' <summary>
  ''' This handler and the ones that follow only rerun EStAusgabe. Changing any spin box, text
  ''' field, tariff or surcharge option, or the church-tax rate, refreshes the output at once.
  ''' </summary>
  Private Sub sbKinderFB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKinderFB.ValueChanged
    EStAusgabe()
  End Sub

  Private Sub sbBetreuFB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbBetreuFB.ValueChanged
    EStAusgabe()
  End Sub

  Private Sub sbKindergeld_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKindergeld.ValueChanged
    EStAusgabe()
  End Sub

  Private Sub itxtKinderFB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKinderFB.TextChanged
    EStAusgabe()
  End Sub

  Private Sub itxtBetreuFB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtBetreuFB.TextChanged
    EStAusgabe()
  End Sub

  Private Sub itxtKindergeld_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKindergeld.TextChanged
    EStAusgabe()
  End Sub

  Private Sub itxtEinkommen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtEinkommen.TextChanged
    EStAusgabe()
  End Sub

  Private Sub sbJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbJahr.ValueChanged
    EStAusgabe()
  End Sub

  Private Sub rbGrund_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrund.CheckedChanged
    EStAusgabe()
  End Sub

  Private Sub rbSplitting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSplitting.CheckedChanged
    EStAusgabe()
  End Sub

  Private Sub chkSolZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSolZ.CheckedChanged
    EStAusgabe()
  End Sub

  Private Sub chkKiSt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKiSt.CheckedChanged
    EStAusgabe()
  End Sub

  Private Sub rbKiSt8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKiSt8.CheckedChanged
    EStAusgabe()
  End Sub

  Private Sub rbKiSt9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKiSt9.CheckedChanged
    EStAusgabe()
  End Sub

  ''' <summary>
  ''' This also recalculates each time the form regains focus, for example after returning from
  ''' another window.
  ''' </summary>
  Private Sub frmEinkommensteuer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    EStAusgabe()
  End Sub
#End Region  ' Error - Standarteinstellungen - Ausgabe

  '#Error ========================================================================================================================================= Error #

#Region "Error"
  ''' <summary>
  ''' The Alt+Space combination is passed to upZurücksetzen, while a plain space is handled in
  ''' KeyPress below.
  ''' </summary>
  Private Sub frmEinkommensteuer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.Alt And e.KeyCode = Keys.Space Then upZurücksetzen()
  End Sub

  ''' <summary>
  ''' Reaktion auf Drücken der Leertaste:
  ''' Eingabefelder leer / 'Solidaritätszuschlag' aktivieren / 'Kirchensteuer' aktivieren / Fokus auf itxtEinkommen
  ''' </summary>
  Private Sub frmEinkommensteuer_KeyPress( _
              ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    ' The space bar acts as a quick clear. The text fields are emptied, and the spin boxes are set
    ' to zero before their paired text fields are cleared.
    If e.KeyChar = " " Then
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

      ' Selecting the count-based radio buttons can fire their CheckedChanged handlers, which
      ' enable the spin boxes and move focus to them.
      rbKinderzahlKinderFB.Checked = True
      rbKinderzahlBetreuFB.Checked = True
      rbKinderzahlKiGeld.Checked = True

      ' Focus is set last so that it ends on the income field even if the radio-button handlers
      ' above moved it elsewhere.
      itxtEinkommen.Focus()
    End If
    ' This runs for every key press, not only the space bar, so the output is refreshed after any
    ' typed character reaches the form.
    EStAusgabe()
  End Sub
#End Region ' Error

  '#Start ========================================================================================================================================= Start #

  Private Sub frmEinkommensteuer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' clMain.Menü receives the form itself, and the caption is assembled from the program and
    ' publisher names held in clMain.
    clMain.Menü(Me)
    Me.Text = "Einkommensteuertabellen - " & clMain.Programmname & " - " & clMain.Verlagsname
    ' Maximum is set before Value, because setting a Value above the current Maximum would be
    ' rejected.
    sbJahr.Maximum = MaxJahr
    sbJahr.Value = MaxJahr
  End Sub


  Private Sub itxtSummeEinkünfte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtSummeEinkünfte.TextChanged
    EStAusgabe()
  End Sub

  Private Sub itxtGewinneinkünfte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtGewinneinkünfte.TextChanged
    EStAusgabe()
  End Sub

  ''' <summary>
  ''' Each pair of radio buttons switches between entering a number of children in the spin box and
  ''' entering an amount in the text field. The handler does not test Checked, so it also runs when
  ''' this button is being unchecked, and the partner button's handler sets the opposite Enabled
  ''' state.
  ''' </summary>
  Private Sub rbKinderzahlKinderFB_CheckedChanged(sender As Object, e As EventArgs) Handles rbKinderzahlKinderFB.CheckedChanged
    itxtKinderFB.Enabled = False
    sbKinderFB.Enabled = True
    sbKinderFB.Focus()
    EStAusgabe()
  End Sub

  Private Sub rbBetragKinderFB_CheckedChanged(sender As Object, e As EventArgs) Handles rbBetragKinderFB.CheckedChanged
    sbKinderFB.Enabled = False
    itxtKinderFB.Enabled = True
    itxtKinderFB.Focus()
    EStAusgabe()
  End Sub

  Private Sub rbKinderzahlBetreuFB_CheckedChanged(sender As Object, e As EventArgs) Handles rbKinderzahlBetreuFB.CheckedChanged
    itxtBetreuFB.Enabled = False
    sbBetreuFB.Enabled = True
    sbBetreuFB.Focus()
    EStAusgabe()
  End Sub

  Private Sub rbBetragBetreuFB_CheckedChanged(sender As Object, e As EventArgs) Handles rbBetragBetreuFB.CheckedChanged
    itxtBetreuFB.Enabled = True
    sbBetreuFB.Enabled = False
    itxtBetreuFB.Focus()
    EStAusgabe()
  End Sub

  Private Sub rbKinderzahlKiGeld_CheckedChanged(sender As Object, e As EventArgs) Handles rbKinderzahlKiGeld.CheckedChanged
    itxtKindergeld.Enabled = False
    sbKindergeld.Enabled = True
    sbKindergeld.Focus()
    EStAusgabe()
  End Sub

  Private Sub rbBetragKiGeld_CheckedChanged(sender As Object, e As EventArgs) Handles rbBetragKiGeld.CheckedChanged
    itxtKindergeld.Enabled = True
    sbKindergeld.Enabled = False
    itxtKindergeld.Focus()
    EStAusgabe()
  End Sub

  ''' <summary>
  ''' Returns focus to the income field after a selection change and does not recalculate.
  ''' </summary>
  Private Sub cbSchrittgröße_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    itxtEinkommen.Focus()
  End Sub

  ''' <summary>
  ''' Überschreiben drucken
  ''' Kopf
  ''' </summary>
  Public Overrides Sub Seite_PrintPage( _
    ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

    ' rc starts at the top-left of the printable margin. Each section moves rc.Y down by multiples
    ' of one line height, so inserting or removing a row shifts everything below it.
    Dim rc As Rectangle = e.MarginBounds
    ' The line height is measured from bold "Wg", so it includes ascender and descender. rc.Y is
    ' an Integer and this value is a Single, so each addition is rounded: a height of 18.7
    ' advances by 37 for two lines.
    Dim Zeilenabstand As Single = e.Graphics.MeasureString("Wg", Drucken.Fett, 0, Drucken.Style1).Height
    Dim Anführung As Single = 125
    Dim Tabulator() As Single = {Anführung}
    Dim Zeilenumbruch As String
    ' Labels start at the left margin, and values are drawn at x = 420 with Style1, whose Far
    ' alignment right-aligns the text so it ends at that point.
    Dim Spalte2 As Single = e.MarginBounds.X
    Dim Spalte1 As Single = 420

    ' Alignment and tab stops are set on the shared Drucken styles at each page, so any other code
    ' using these styles sees the values left here.
    Drucken.Style1.Alignment = StringAlignment.Far
    Drucken.Style1.SetTabStops(0, Tabulator)
    Drucken.Style2.Alignment = StringAlignment.Near
    Drucken.Style2.SetTabStops(0, Tabulator)
    Drucken.Style3.Alignment = StringAlignment.Center
    Drucken.Style3.SetTabStops(0, Tabulator)

    e.Graphics.DrawString("Einkommensteuertabelle " & sbJahr.Value, Drucken.Überschrift, _
          Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawLine(System.Drawing.Pens.Black, rc.X, rc.Y, e.MarginBounds.Right, rc.Y)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawString("Angaben:", Drucken.Fett, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawString("(Zu versteuerndes) Einkommen: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
    ' clMain.BETRAG converts the text field's content, and Format with "Currency" renders it using
    ' the current culture's currency format.
    e.Graphics.DrawString(Format(clMain.BETRAG(itxtEinkommen.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)

    rc.Y += Zeilenabstand

    ' The extra rows for total income and profit income, and the relief section further down,
    ' appear only when clMain.JAHR has this value. The heading, in contrast, uses sbJahr.Value.
    If clMain.JAHR = 2007 Then
      e.Graphics.DrawString("Summe der Einkünfte: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
      e.Graphics.DrawString(Format(clMain.BETRAG(itxtSummeEinkünfte.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)

      rc.Y += Zeilenabstand
      e.Graphics.DrawString("Davon Gewinneinkünfte: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
      e.Graphics.DrawString(Format(clMain.BETRAG(itxtGewinneinkünfte.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)

      rc.Y += Zeilenabstand
    End If

    e.Graphics.DrawString("Tarif:", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
    If rbGrund.Checked = True Then
      e.Graphics.DrawString("Grundtarif", Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    Else
      e.Graphics.DrawString("Splittingtarif", Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    End If

    rc.Y += Zeilenabstand
    ' Each child-related row prints either the count from the spin box or the formatted amount
    ' from the text field, depending on which radio button of the pair is checked.
    If rbKinderzahlKinderFB.Checked = True Then
      e.Graphics.DrawString("Kinderfreibeträge: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(sbKinderFB.Value, Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    Else
      e.Graphics.DrawString("Kinderfreibetrag: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(Format(clMain.BETRAG(itxtKinderFB.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    End If
    rc.Y += Zeilenabstand
    If rbKinderzahlBetreuFB.Checked = True Then
      e.Graphics.DrawString("FB für Betreu. u. Erz. od. Ausb.: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(sbBetreuFB.Value, Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    Else
      e.Graphics.DrawString("FB für Betreu. u. Erz. od. Ausb.: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(Format(clMain.BETRAG(itxtBetreuFB.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    End If
    rc.Y += Zeilenabstand
    If rbKinderzahlKiGeld.Checked = True Then
      e.Graphics.DrawString("Kindergeld für: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(sbKindergeld.Value & " Kind(er)", Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)  ' Anzahl
    Else
      e.Graphics.DrawString("Kindergeldbetrag: ", Drucken.Normal, Brushes.Black, Spalte2, rc.Y, Drucken.Style2)
      e.Graphics.DrawString(Format(clMain.BETRAG(itxtKindergeld.Text), "Currency"), Drucken.Normal, Brushes.Black, Spalte1, rc.Y, Drucken.Style1)
    End If
    rc.Y += Zeilenabstand * 3

    e.Graphics.DrawString("Steuerbeträge:", Drucken.Fett, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawString("Einkommensteuer: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    ' Result values are drawn into the full-width rc with Style3, so they are centred across the
    ' page rather than aligned to the column at 420.
    e.Graphics.DrawString(Drucken.pEuro(txtEinkommensteuer.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString(chkSolZ.Text, Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    If chkSolZ.Checked Then
      e.Graphics.DrawString(Drucken.pEuro(txtSolZ.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)
    Else
      ' The leading spaces push "deaktiviert" to the right of centre within the Style3 layout.
      e.Graphics.DrawString(Space(15) & "deaktiviert", Drucken.Normal, Brushes.Black, rc, Drucken.Style3)
    End If

    rc.Y += Zeilenabstand
    If rbKiSt8.Checked Then e.Graphics.DrawString("Kirchensteuer 8 %:", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    If rbKiSt9.Checked Then e.Graphics.DrawString("Kirchensteuer 9 %:", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    If chkKiSt.Checked Then
      e.Graphics.DrawString(Drucken.pEuro(txtKiSt.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)
    Else
      e.Graphics.DrawString(Space(15) & "deaktiviert", Drucken.Normal, Brushes.Black, rc, Drucken.Style3)
    End If

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Steuern gesamt: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtGesamt.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawString("Durchschnittsbelastung: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pProzent(txtDurchschnitt.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Grenzbelastung: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pProzent(txtGrenz.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand * 3
    e.Graphics.DrawString("Familienleistungsausgleich:", Drucken.Fett, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand * 2
    e.Graphics.DrawString("Kinderfreibetrag: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtKinderFB.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("FB für Betreu. u. Erz. od. Ausb.:", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtBetreuFB.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    ' This label and the first "Maßstabsteuer: " below form one two-line caption for the
    ' assessment basis txtBemGrdl. The second "Maßstabsteuer: " row prints txtMaßstab.
    e.Graphics.DrawString("Bemessungsgrundlage für", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Maßstabsteuer: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtBemGrdl.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)


    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Maßstabsteuer: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtMaßstab.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Einkommensteuer vor Abzug", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("KinderFB/BetreuFB: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtEStVoll.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Differenz zur Einkommensteuer: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtDifferenz.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString("Kindergeld: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
    e.Graphics.DrawString(Drucken.pEuro(txtKindergeld.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

    rc.Y += Zeilenabstand * 2
    Zeilenumbruch = ""
    ' Multiplying the text by 1 forces numeric conversion of both fields. If Kindergeld is larger,
    ' for example 2000 against a difference of 1500, the paragraph ending in "Einkommen." is
    ' chosen.
    If txtKindergeld.Text * 1 > txtDifferenz.Text * 1 Then
      Zeilenumbruch = "Der Kindergeldbetrag ist größer als die Steuerminderung durch Berücksichtigung von Kinderfreibetrag"
      Zeilenumbruch &= " und Freibetrag für Betreuung und Erziehung oder Ausbildung. Die Einkommensteuer berechnet sich"
      Zeilenumbruch &= " daher nach dem unverminderten zu versteuernden Einkommen."
    End If
    ' When the two values are equal, neither branch applies and Zeilenumbruch stays empty.
    If txtKindergeld.Text * 1 < txtDifferenz.Text * 1 Then
      Zeilenumbruch &= "Der Kindergeldbetrag ist geringer als die Steuerminderung"
      Zeilenumbruch &= " durch Berücksichtigung von Kinderfreibetrag und"
      Zeilenumbruch &= " Freibetrag für Betreuung und Erziehung oder Ausbildung."
      Zeilenumbruch &= " Die Einkommensteuer berechnet sich daher nach dem"
      Zeilenumbruch &= " verminderten zu versteuernden Einkommen zuzüglich Kindergeld."
    End If
    ' Drawing into rc lets DrawString wrap the paragraph to the margin width. The advance below is
    ' a fixed guess of the wrapped height and is not measured.
    e.Graphics.DrawString(Zeilenumbruch, Drucken.Normal, Brushes.Black, rc, Drucken.Style2)

    ' With no paragraph, the layout skips three lines. With either paragraph, it skips five lines
    ' to clear the wrapped text.
    If Zeilenumbruch = "" Then rc.Y += Zeilenabstand * 3
    If Zeilenumbruch.EndsWith("Kindergeld.") = True Then rc.Y += Zeilenabstand * 5
    If Zeilenumbruch.EndsWith("Einkommen.") = True Then rc.Y += Zeilenabstand * 5

    If clMain.JAHR = 2007 Then
      e.Graphics.DrawString("Entlastungsbetrag für Gewinneinkünfte:", Drucken.Fett, Brushes.Black, rc, Drucken.Style2)

      rc.Y += Zeilenabstand * 2
      e.Graphics.DrawString("Anteil der Gewinneinkünfte: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
      e.Graphics.DrawString(Drucken.pProzent(txtAnteilGewinneinkünfte.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

      rc.Y += Zeilenabstand
      e.Graphics.DrawString("Entlastungsbetrag: ", Drucken.Normal, Brushes.Black, rc, Drucken.Style2)
      e.Graphics.DrawString(Drucken.pEuro(txtEntlastungsbetrag.Text), Drucken.Normal, Brushes.Black, rc, Drucken.Style3)

      rc.Y += Zeilenabstand
    End If

    ' The footer is placed at four line heights above the bottom margin, independent of how far
    ' the body reached. A long body can therefore run into the footer area.
    rc.Y = e.MarginBounds.Bottom - Zeilenabstand * 4
    e.Graphics.DrawLine(System.Drawing.Pens.Black, rc.X, rc.Y, e.MarginBounds.Right, rc.Y)

    rc.Y += Zeilenabstand
    e.Graphics.DrawString(Chr(169) & " ALLEVIO Verlag", Drucken.Klein, Brushes.Black, rc, Drucken.Style2)

    rc.Y += Zeilenabstand
    ' Now is formatted with the current culture, which stamps the printout with the date and time
    ' it was printed.
    e.Graphics.DrawString(clMain.Programmname & " " & Now, Drucken.Klein, Brushes.Black, rc, Drucken.Style2)

  End Sub  ' Seite_PrintPage
End Class ' frmEinkommensteuer
