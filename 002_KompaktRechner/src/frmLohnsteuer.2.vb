' Computes German wage tax, solidarity surcharge and church tax from the form's inputs, and loads
' saved inputs from an XML file. LStAusgabe copies the controls into shared fields, with amounts
' as whole cents, then calls LStWeiche several times and reads WageTaxPeriod, SolidarityTaxPeriod,
' ChurchTaxBase and related fields after each call; LStKirchensteuer supplies ChurchTax8 and
' ChurchTax9. Each call overwrites those shared results, so a value must be read before the next
' call. Change handlers and form events call this one recompute, so setting a handled control, as
' the reset and the XML loader do, reruns it.
Imports System.IO
Imports System.Math
Imports System.Xml

Partial Public Class frmLohnsteuer
    Inherits Standartformular

#Region "Berechnung"
    ''' <summary>
    ''' Recomputes every output from the current controls. It runs one calculation per tax class 1
    ''' to 6 for the table, one for the selected class with the entered wage, and one with the wage
    ''' raised by a fixed step for the marginal rate. The handlers call it as lstAusgabe; VB names
    ''' are case-insensitive, so that call reaches this method.
    ''' </summary>
    Sub LStAusgabe()

        ' Any exception ends the recompute without a message. Outputs written before the failure
        ' stay, and later ones keep their previous text.
        Try

            InputClear()

            JAHR = Convert.ToInt32(sbJahr.Value)   'als Ganze Zahl ausgeben
            ' Up to 2009 the general/special table choice applies. Later years use state, pension
            ' and health insurance inputs instead, and the factor field is enabled only when class
            ' IV is selected.
            If JAHR <= 2009 Then       'grobe Ein-/Ausblendung
                lblTarif.Enabled = True
                rbAllgemeine.Enabled = True
                rbBesondere.Enabled = True

                lblBundesländer.Enabled = False
                cbBundesländer.Enabled = False
                lblRentenversicherung.Enabled = False
                rbRVGesetzlich.Enabled = False
                rbRVPrivat.Enabled = False
                lblKrankenversicherung.Enabled = False
                cbKrankenversicherung.Enabled = False
                lblBeiträgeKrankenversicherung.Enabled = False
                itxtKV.Enabled = False
                chkPvZuschlag.Enabled = False
                lblEuroKV.Enabled = False

                lblFaktor.Enabled = False
                txtFaktor.Enabled = False
                lbl0.Enabled = False
            Else
                lblTarif.Enabled = False
                rbAllgemeine.Enabled = False
                rbBesondere.Enabled = False
                chkVorsorge.Enabled = False        'da in späteren Jahren eh keine "besonderen Tabellen" mehr, wird Vorsorge ausgeblendet

                lblBundesländer.Enabled = True
                cbBundesländer.Enabled = True
                lblRentenversicherung.Enabled = True
                rbRVGesetzlich.Enabled = True
                rbRVPrivat.Enabled = True
                lblKrankenversicherung.Enabled = True
                cbKrankenversicherung.Enabled = True
                lblBeiträgeKrankenversicherung.Enabled = True
                itxtKV.Enabled = True
                chkPvZuschlag.Enabled = True
                lblEuroKV.Enabled = True

                If cbStKl.SelectedItem = "IV" Then
                    lblFaktor.Enabled = True
                    txtFaktor.Enabled = True
                    lbl0.Enabled = True
                Else
                    lblFaktor.Enabled = False
                    txtFaktor.Enabled = False
                    lbl0.Enabled = False
                End If
            End If

            'KV-Zusatz
            Dim EnableForm = JAHR >= 2015 And cbKrankenversicherung.SelectedIndex = 0
            lblKVZ.Enabled = EnableForm
            itxtKVZ.Enabled = EnableForm
            lblKVZProzent.Enabled = EnableForm

            'Währung umstellen
            If JAHR <= 2001 Then        'bis 2001 wurden in Deutschland DM verwendet
                lblWährung1.Text = "DM"
                lblWährung2.Text = "DM"
                lblWährung3.Text = "DM"
                lblWährung4.Text = "DM"
                lblWährung5.Text = "DM"
                lblWährung6.Text = "DM"
            Else
                lblWährung1.Text = "€"
                lblWährung2.Text = "€"
                lblWährung3.Text = "€"
                lblWährung4.Text = "€"
                lblWährung5.Text = "€"
                lblWährung6.Text = "€"

            End If

            'Solidaritätszuschlag
            Währung = " €"
            If JAHR <= 2001 Then Währung = " DM"
            ' Both labels show the year's rate from SolidarityRateTable. CHR(13) and CHR(10) split
            ' the label onto two lines.
            chkSolZ.Text = "Solidaritätszuschlag " & SolidarityRateTable(JAHR) & "%:"
            lblSolZ.Text = "Solidaritätszuschlag" & CHR(13).ToString & CHR(10).ToString & SolidarityRateTable(JAHR) & " %"

            'Options
            If JAHR = 2011 Or JAHR = 2015 Then
                ' The December option is shown only for 2011 and 2015 and is disabled when the
                ' first period entry is selected. Both year flags read the same box, so whichever
                ' year is active picks it up.
                chkDezember.Visible = True
            Else
                chkDezember.Visible = False
            End If
            chkDezember.Enabled = Not cbZeitraum.SelectedIndex = 0 'wenn monatlich dann nicht nötig
            ZuflussImDezember2011 = chkDezember.Checked
            Dezember2015 = chkDezember.Checked

            ' The wage is kept in cents, so 1234.56 becomes 123456. Non-numeric text throws, and
            ' the outer Catch then ends the run.
            If itxtBrutto.Text = ("") Then        'weißt besondere Sachverhalte ab
                GrossWage = 0
            Else
                GrossWage = itxtBrutto.Text * 100 'ganze Zahl daraus machen!

            End If

            'Tabelle
            If JAHR <= 2009 Then
                ' Up to 2009 the general table gives 0 and the special table gives 1. From 2008,
                ' the special table with the Vorsorge box checked gives 2.
                If rbAllgemeine.Checked = True Then        'ermittelt Angewandte Tabelle
                    PensionInsuranceStatus = 0

                Else
                    PensionInsuranceStatus = 1
                End If
                If JAHR >= 2008 And rbBesondere.Checked = True Then
                    chkVorsorge.Enabled = True
                    If chkVorsorge.Checked = True Then PensionInsuranceStatus = 2
                Else
                    chkVorsorge.Enabled = False
                End If

            Else    'commonCaseAb2010
                ' From 2010 a private pension keeps the value 2. Statutory pension sets 1 for the
                ' listed states and 0 for all others; Sachsen also sets care state 1.
                ' CareInsuranceState is assigned only on the statutory path, so with a private
                ' pension it keeps whatever value it had before.
                PensionInsuranceStatus = 2
                If rbRVGesetzlich.Checked = True Then
                    Select Case Convert.ToString(cbBundesländer.SelectedItem)
                        Case "Brandenburg", "Mecklenburg-Vorpommern", "Sachsen-Anhalt", "Thüringen", "Berlin Ost"       'alte KV
                            PensionInsuranceStatus = 1
                            CareInsuranceState = 0
                        Case "Sachsen"      'alte KV und alte PV
                            PensionInsuranceStatus = 1
                            CareInsuranceState = 1
                        Case Else
                            PensionInsuranceStatus = 0
                            CareInsuranceState = 0
                    End Select
                End If
            End If

            PrivateHealthFlag = cbKrankenversicherung.SelectedIndex
            If itxtKVZ.Text <> String.Empty Then
                HealthSurcharge = Convert.ToDouble(itxtKVZ.Text)
            Else
                HealthSurcharge = 0
            End If

            If itxtKV.Text = ("") Then        'weißt besondere Sachverhalte ab
                PrivateHealthPremium = 0
            ElseIf PrivateHealthFlag > 0 Then
                ' The premium counts only when an entry other than the first is chosen. CInt
                ' rounds to whole units before scaling to cents, so 350.60 becomes 351 and then
                ' 35100.
                PrivateHealthPremium = CInt(Convert.ToDouble(itxtKV.Text))    'ganze Zahl daraus machen!
                PrivateHealthPremium *= 100
            Else
                PrivateHealthPremium = 0
            End If

            CareInsuranceSurcharge = 0
            If chkPvZuschlag.Checked = True Then CareInsuranceSurcharge = 1

            ChildAllowanceCount = Convert.ToSingle(sbKinder.Value)        'Kinderzähler auswerten
            ChurchTaxFlag = 1 'Evangelische/katholische Kirche

            ' These inputs are reset on every run, so a factor or allowance from the previous run
            ' is never carried over. FactorMethodFlag may be set again further down for class IV.
            PeriodAllowance = 0 'sollte nichts anderes besagen
            PeriodAddition = 0
            HINZUR = 0 'sollte nichts anderes besagen
            WFUNDF = 0 'sollte nichts anderes besagen
            FactorMethodFlag = 0 'sollte nichts anderes besagen

            ' The label texts follow the selected church tax rate, and KiStSatz below uses the
            ' same choice for the per-class table.
            If rbKiSt8.Checked = True Then
                lblKiSt.Text = "Kirchensteuer" & CHR(13).ToString & CHR(10).ToString & "8 %"
                chkKiSt.Text = "Kirchensteuer 8 %:"
            Else
                lblKiSt.Text = "Kirchensteuer" & CHR(13).ToString & CHR(10).ToString & "9 %"
                chkKiSt.Text = "Kirchensteuer 9 %:"
            End If

            Dim KiStSatz As Byte = 8
            If rbKiSt9.Checked = True Then KiStSatz = 9

            ' PayPeriod is 1 for the first period entry, which matches Case 1 in the step
            ' selection further down.
            PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten

            ' The If True block always runs and fills the six-class table. PayPeriod is set again
            ' before each call, so each class starts from the selected period whatever the
            ' previous run left in it.
            If True Then 'konventionell
                TaxClass = 1  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer1.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ1.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                ' Church tax for the table comes from the base in cents, rounded down to a whole
                ' cent. A base of 12345 at 9 % gives Floor(1111.05) = 1111, shown as 11.11.
                txtKiSt1.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab1.Text = Format(ChurchTaxBase / 100, "0.00")

                PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
                TaxClass = 2  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer2.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ2.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                txtKiSt2.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab2.Text = Format(ChurchTaxBase / 100, "0.00")

                PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
                TaxClass = 3  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer3.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ3.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                txtKiSt3.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab3.Text = Format(ChurchTaxBase / 100, "0.00")

                PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
                TaxClass = 4  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer4.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ4.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                txtKiSt4.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab4.Text = Format(ChurchTaxBase / 100, "0.00")

                PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
                TaxClass = 5  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer5.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ5.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                txtKiSt5.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab5.Text = Format(ChurchTaxBase / 100, "0.00")

                PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
                TaxClass = 6  'Steuerklasse auswerten
                LStWeiche()

                txtLohnsteuer6.Text = Format(WageTaxPeriod / 100, "0.00")
                txtSolZ6.Text = Format(SolidarityTaxPeriod / 100, "0.00")
                txtKiSt6.Text = Format(Floor(ChurchTaxBase * KiStSatz / 100) / 100, "0.00")
                txtMaßstab6.Text = Format(ChurchTaxBase / 100, "0.00")

            End If

            PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten
            ' TaxClass is reset to the selected class after the table loop left it at 6.
            TaxClass = cbStKl.SelectedIndex + 1  'Steuerklasse auswerten

            'Wenn Steuerklasse 4 mit Faktor
            If TaxClass = 4 Then
                ' The digits are read as the part after the decimal point, padded to three digits.
                ' So "85" becomes "850" and then 0.85, and "9" becomes "900" and then 0.9. A
                ' factor also clears the period allowance.
                Dim Faktor = txtFaktor.Text

                If Faktor <> ("") Then
                    If Faktor.Length = 1 Then Faktor &= "00"
                    If Faktor.Length = 2 Then Faktor &= "0"

                    FactorMethodFlag = 1 'gelesene Daten als Faktor verwenden

                    ScalingFactor = Convert.ToDouble(Faktor) / 1000
                    PeriodAllowance = 0 'löscht Freibetrag
                Else
                    FactorMethodFlag = 0 'sollte nichts anderes besagen
                End If
            Else
                FactorMethodFlag = 0 'sollte nichts anderes besagen
            End If

            ' This run uses the selected class and the entered wage. InsuranceLumpSum, LZALUG and
            ' LZALOG are copied right after it because the raised-wage run below overwrites them.
            LStWeiche()
            Dim Vorsorge = InsuranceLumpSum, StufeVon = LZALUG, StufeBis = LZALOG 'Werte zum eingegebenen Lohn, vor dem Lauf mit erhöhtem Lohn

            LStKirchensteuer()

            ' Tax and surcharge are cents divided by 100, and ChurchTax8 and ChurchTax9 are shown
            ' as they are. Unchecked boxes leave 0,00.
            txtLohnsteuer.Text = Format(WageTaxPeriod / 100, "0.00")
            txtSolZ.Text = "0,00"
            If chkSolZ.Checked = True Then txtSolZ.Text = Format(SolidarityTaxPeriod / 100, "0.00")
            txtKiSt.Text = "0,00"
            If chkKiSt.Checked = True Then
                If rbKiSt8.Checked = True Then txtKiSt.Text = Format(ChurchTax8, "0.00")
                If rbKiSt9.Checked = True Then txtKiSt.Text = Format(ChurchTax9, "0.00")
            End If

            ' The total is rebuilt from the displayed text, so it carries the same two-decimal
            ' rounding the user sees.
            txtGesamt.Text = Format(CDbl(txtLohnsteuer.Text) + CDbl(txtSolZ.Text) + CDbl(txtKiSt.Text), "0.00")

            If GrossWage = 0 Then         'Faktor als Absolutzahl
                txtDurchschnitt.Text = "0,0000"
            Else
                ' The total in currency times 10000, divided by the wage in cents, gives a
                ' percent. For example, 300.00 on 300000 cents gives 10.0000.
                txtDurchschnitt.Text = Format((CDbl(txtGesamt.Text) * 10000) / GrossWage, "0.0000")
            End If

            'Eingabeparameter festlegen
            Dim STTX = 0 'Pauschalierung intern auf Ganze Zahl
            ' MIST holds the displayed total before the wage is raised and serves as the baseline
            ' for the marginal rate.
            Dim MIST As Object = CDbl(txtGesamt.Text) 'bisherige Steuer
            PayPeriod = cbZeitraum.SelectedIndex + 1  'Zeitraum auswerten

            ' The step size depends on the currency era and the pay period, and it is multiplied
            ' by 20 below. For a month after 2001 that is 300 × 20 = 6000 cents (60.00), doubled
            ' to 12000 for class III. A period outside 1 to 4 leaves STTX at 0.
            If JAHR <= 2001 Then
                Select Case PayPeriod
                    Case 1
                        STTX = 5400
                    Case 2
                        STTX = 450
                    Case 3
                        STTX = 105
                    Case 4
                        STTX = 15
                End Select
            Else
                Select Case PayPeriod
                    Case 1
                        STTX = 3600
                    Case 2
                        STTX = 300
                    Case 3
                        STTX = 70
                    Case 4
                        STTX = 10
                End Select
            End If

            STTX *= 20 '240 Monate des Jahres / 12

            If TaxClass = 3 Then STTX *= 2

            ' GrossWage stays raised when this method ends. The next run resets it from the text
            ' box.
            GrossWage += STTX 'Pauschalbetrag je Zeitraum

            LStWeiche()

            Dim LST, SOLZ, BK As Object

            LStKirchensteuer()

            LST = WageTaxPeriod / 100

            SOLZ = 0
            If chkSolZ.Checked = True Then SOLZ = SolidarityTaxPeriod / 100

            BK = 0
            If chkKiSt.Checked = True Then
                If rbKiSt8.Checked = True Then BK = ChurchTax8
                If rbKiSt9.Checked = True Then BK = ChurchTax9
            End If

            ' The total is built from the same parts as the displayed total, but for the raised
            ' wage and with the same Solidarity and church tax boxes respected.
            Dim WERT As Object = LST + SOLZ + BK       'lstlz + solzlz + bklz
            Dim DIFF = WERT - MIST 'Differenz zwischen erhöteter und bisheriger Steuer

            ' The extra tax in currency times 10000, divided by the step in cents, gives a
            ' percent. For example, 25.00 more on a 6000-cent step gives 41.6667.
            txtGrenz.Text = Format(((DIFF) * 10000) / (STTX), "0.0000")


            txtVorsorge.Text = Format(Vorsorge, "0.00")
            ' The lump sum captured before the raised run is shown, or 0 when BETRAG of the gross
            ' field is 0.
            If BETRAG(itxtBrutto.Text) = 0 Then txtVorsorge.Text = Format(0, "0.00")

            lblTabellenStufen.Text = "" 'fehler abfangen
            ' The table band is shown only up to 2003. The label is cleared first so that it
            ' disappears for later years.
            If JAHR <= 2003 Then lblTabellenStufen.Text = "Tabellenstufe: " & Format(StufeVon, "0.00") & " bis " & Format(StufeBis, "0.00") & Währung
        Catch e As Exception

        End Try

    End Sub
#End Region

#Region "Allgemeine Steuerungseinheit"
    ''' <summary>
    ''' Asks before resetting everything to the starting values. Controls with change handlers
    ''' trigger a recompute as each is set, and focus then returns to the wage field.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim box As Object = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", vbYesNo, Programmname)

        If box = vbNo Then
            Exit Sub
        End If

        itxtBrutto.Text = ""
        sbJahr.Value = MaxJahr
        rbAllgemeine.Checked = True
        cbStKl.SelectedItem = "I"
        cbZeitraum.SelectedItem = "Monat"
        chkSolZ.Checked = True
        chkKiSt.Checked = True
        sbKinder.Value = 0
        chkVorsorge.Checked = False
        cbBundesländer.SelectedIndex = 0
        rbRVGesetzlich.Checked = True
        cbKrankenversicherung.SelectedIndex = 0
        itxtKVZ.Text = ""
        itxtKV.Text = ""
        chkPvZuschlag.Checked = False
        txtFaktor.Text = ""
        chkDezember.Checked = False

        lblStatus.Text = ""

        itxtBrutto.Focus()
    End Sub
#Region "Auto"
    ''' <summary>
    ''' Every change to these inputs recomputes at once.
    ''' </summary>
    Private Sub itxtBrutto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtBrutto.TextChanged
        lstAusgabe()
    End Sub
    Private Sub sbJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbJahr.ValueChanged
        lstAusgabe()
    End Sub
    Private Sub cbZeitraum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbZeitraum.SelectedIndexChanged
        lstAusgabe()
    End Sub
    Private Sub sbKinder_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbKinder.ValueChanged
        lstAusgabe()
    End Sub
    Private Sub cbStKl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStKl.SelectedIndexChanged
        lstAusgabe()
    End Sub
    Private Sub chkSolZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSolZ.CheckedChanged
        lstAusgabe()
    End Sub
    Private Sub chkKiSt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKiSt.CheckedChanged
        lstAusgabe()
    End Sub
#End Region
#Region "Formular"
    ''' <summary>
    ''' Each activation reapplies MaxJahr as the year maximum and recomputes, so the outputs match
    ''' the current inputs.
    ''' </summary>
    Private Sub frmLohnsteuer_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        sbJahr.Maximum = MaxJahr
        lstAusgabe()
    End Sub
    Private Sub frmLohnsteuer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space offers the full reset with its confirmation prompt.
        If e.Alt And e.KeyCode = Keys.Space Then
            upZurücksetzen()
        End If
    End Sub
    Private Sub frmLohnsteuer_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' A space key clears only the wage, children and premium fields. Every key press
        ' recomputes afterwards.
        If e.KeyChar = (CHR(32).ToString) Then        'Leerzeichen für Reset
            itxtBrutto.Text = ""
            sbKinder.Value = 0
            itxtKV.Text = ""
            itxtBrutto.Focus()
        End If
        lstAusgabe()
    End Sub
    Private Sub frmLohnsteuer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Sets the title and moves the year to its maximum. Setting Value raises ValueChanged,
        ' which recomputes when the value actually changes.
        Menü(Me)
        Text = "Lohnsteuertabellen - " & Programmname & " - " & Verlagsname
        sbJahr.Maximum = MaxJahr
        sbJahr.Value = sbJahr.Maximum
    End Sub
#End Region
#Region "Dateisystem"
    ''' <summary>
    ''' Loads inputs from the XML file at PfadMerker, finding each value by element name anywhere in
    ''' the document. A missing element makes SelectSingleNode return Nothing, so .InnerText throws
    ''' and the general Catch applies defaults for year, class and period. Controls set before the
    ''' failure keep their loaded values. Controls with change handlers recompute as each is set.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim xmlpfad = PfadMerker
        Dim xmlDok As New XmlDocument

        Try
            xmlDok.Load(xmlpfad)

            sbJahr.Value = xmlDok.SelectSingleNode("//Jahr").InnerText
            sbKinder.Value = xmlDok.SelectSingleNode("//KinderZahl").InnerText
            cbZeitraum.SelectedItem = xmlDok.SelectSingleNode("//Zeitraum").InnerText
            itxtBrutto.Text = xmlDok.SelectSingleNode("//Bruttolohn").InnerText

            If xmlDok.SelectSingleNode("//Tabelle").InnerText = "Allgemeine" Then rbAllgemeine.Checked = True
            ' The colon runs both statements only when the text is "Besondere".
            If xmlDok.SelectSingleNode("//Tabelle").InnerText = "Besondere" Then rbBesondere.Checked = True : chkVorsorge.Checked = False
            If xmlDok.SelectSingleNode("//Tabelle").InnerText = "Günstigerprüfung" Then
                rbBesondere.Checked = True
                chkVorsorge.Checked = True
            End If

            cbStKl.SelectedItem = xmlDok.SelectSingleNode("//Steuerklasse").InnerText

            If xmlDok.SelectSingleNode("//Kirchensteuer").InnerText = "Ja" Then chkKiSt.Checked = True
            If xmlDok.SelectSingleNode("//Kirchensteuer").InnerText = "Nein" Then chkKiSt.Checked = False

            ' Any rate text other than the 8 % button's text selects 9 %.
            If xmlDok.SelectSingleNode("//Kirchensteuersatz").InnerText = rbKiSt8.Text Then
                rbKiSt8.Checked = True
            Else
                rbKiSt9.Checked = True
            End If

            If xmlDok.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Ja" Then chkSolZ.Checked = True
            If xmlDok.SelectSingleNode("//Solidaritätszuschlag").InnerText = "Nein" Then chkSolZ.Checked = False

            cbBundesländer.SelectedItem = xmlDok.SelectSingleNode("//Bundesland").InnerText

            ' Any pension text other than the statutory button's text selects private.
            If xmlDok.SelectSingleNode("//Rentenversicherung").InnerText = rbRVGesetzlich.Text Then
                rbRVGesetzlich.Checked = True
            Else
                rbRVPrivat.Checked = True
            End If

            cbKrankenversicherung.SelectedItem = xmlDok.SelectSingleNode("//Krankenversicherung").InnerText

            itxtKVZ.Text = xmlDok.SelectSingleNode("//KV-Zusatzbeitrag").InnerText
            itxtKV.Text = xmlDok.SelectSingleNode("//BeiträgeKrankenversicherung").InnerText

            If xmlDok.SelectSingleNode("//ZuschlagPflegeversicherung").InnerText = "Ja" Then
                chkPvZuschlag.Checked = True
            Else
                chkPvZuschlag.Checked = False
            End If

            txtFaktor.Text = xmlDok.SelectSingleNode("//Faktor").InnerText

            ' CBool accepts "True" and "False" or numeric text; anything else throws into the
            ' general Catch.
            chkDezember.Checked = CBool(xmlDok.SelectSingleNode("//Dezember").InnerText)
        Catch ex As DirectoryNotFoundException
            ' A missing folder is created, and the form then falls back to the same defaults as
            ' the other failure cases.
            Directory.CreateDirectory(Path.GetDirectoryName(xmlpfad))
            sbJahr.Value = MaxJahr
            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
        Catch ex As FileNotFoundException

            sbJahr.Value = MaxJahr
            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
        Catch ex As Exception

            sbJahr.Value = MaxJahr
            cbStKl.SelectedItem = "I"
            cbZeitraum.SelectedItem = "Monat"
        End Try


    End Sub
#End Region
#End Region
End Class
