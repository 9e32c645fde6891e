' Computes a wage-garnishment breakdown on a form: one path derives a relevant net income from
' gross pay and deductions, the other splits that income into protected and garnishable parts
' using per-year, per-period tables from clPfändung. NettoAusgabe writes its result into
' itxtEinkommen, whose TextChanged handler then runs PfändungAusgabe, so editing any gross-pay
' field recalculates the whole chain. PfändungAusgabe also runs on activation and on each combo
' change; it stores the chosen validity and period in Jahr and _periodIndex and the tenths count,
' which upPatch reads afterwards. upZurücksetzen resets the inputs, and upLesenXml loads them from
' an XML file.
Partial Public Class frmPfändung
    Inherits Standartformular

    ''' <summary>
    ''' Holds 1, 2 or 3 for cbZeitraum index 0, 1 or 2 and is passed as the period argument to every
    ''' clPfändung lookup.
    ''' </summary>
    Private _periodIndex% 'Zeitraum der Pfändung
    ''' <summary>
    ''' Year key for the clPfändung lookups, taken from cbGültigkeit; upPatch also branches on it.
    ''' </summary>
    Private Jahr% 'Jahr der Pfändung

    ''' <summary>
    ''' Each input follows the same pattern: empty text becomes 0, then multiplying by 1 forces a
    ''' numeric value. Example: Brutto 2500, Mehrarbeit 200 (half, 100, is subtracted), Abzüge 400
    ''' and the rest empty give a net of 2000.00.
    ''' </summary>
    Private Sub NettoAusgabe()
        BRUTTO = itxtBrutto.Text
        If BRUTTO = "" Then BRUTTO = 0
        BRUTTO = BRUTTO * 1


        Mehrarbeit = itxtMehrarbeit.Text
        If Mehrarbeit = "" Then Mehrarbeit = 0
        Mehrarbeit = Mehrarbeit * 1
        txtMehrarbeit.Text = Format(Mehrarbeit / 2, "0.00")

        WEIHNACHT = itxtWeihnacht.Text
        If WEIHNACHT = "" Then WEIHNACHT = 0
        WEIHNACHT = WEIHNACHT * 1
        ' The Christmas deduction is capped at half of itxtMax, but never above 500. Example: Max
        ' 1400 gives 700, capped to 500, so Weihnacht 600 shows 500.00 while Weihnacht 300 shows
        ' 300.00.
        Dim M
        M = itxtMax.Text
        If M = "" Then M = 0
        M = M / 2
        If M > 500 Then M = 500

        If WEIHNACHT > M Then
            txtWeihnacht.Text = Format(M, "0.00")
        Else
            txtWeihnacht.Text = Format(WEIHNACHT, "0.00")
        End If


        URLAUB = itxtUrlaub.Text
        If URLAUB = "" Then URLAUB = 0
        URLAUB = URLAUB * 1

        Sonstige = itxtGeschützt.Text
        If Sonstige = "" Then Sonstige = 0
        Sonstige = Sonstige * 1

        Abzüge = itxtAbzüge.Text
        If Abzüge = "" Then Abzüge = 0
        Abzüge = Abzüge * 1

        ' Reads the two-decimal text of the overtime and Christmas boxes back, so the rounded
        ' figures shown are the ones subtracted.
        Netto = (BRUTTO - (txtMehrarbeit.Text * 1)) - (txtWeihnacht.Text * 1) - URLAUB - Sonstige - Abzüge

        ' A negative result is clamped to zero before display.
        If Netto < 0 Then Netto = 0
        txtMaßgebNetto.Text = Format(Netto, "0.00")
        ' Writing this box fires its TextChanged handler, which runs PfändungAusgabe with the new
        ' income.
        itxtEinkommen.Text = txtMaßgebNetto.Text
    End Sub

    ''' <summary>
    ''' Steps in order: table keys, base allowance, income, amount above the maximum, rounding down,
    ''' surplus, tenths split, upPatch, totals. Each later step reads the text boxes written by
    ''' earlier ones.
    ''' </summary>
    Private Sub PfändungAusgabe()
        Try
            '--------------------Jahr Klasse-----------------------------------------------
            Select Case cbGültigkeit.SelectedIndex
                ' An unselected index (-1) matches no case, so Jahr keeps its previous value.
                Case 0 : Jahr = 2002
                Case 1 : Jahr = 2005
                Case 2 : Jahr = 2011
                Case 3 : Jahr = 2013
                Case 4 : Jahr = 2015
            End Select

            '--------------------Zeitraum--------------------------------------------------
            Select Case cbZeitraum.SelectedIndex
                Case 0 : _periodIndex = 1
                Case 1 : _periodIndex = 2
                Case 2 : _periodIndex = 3
            End Select

            '--------------------DoppelSocket-------------------------------
            _hasDependants = 0
            _extraDependants = 0
            ' Index 0 means no dependants; index n from 1 upward sets one first dependant plus n-1
            ' further ones.
            If cbPersonen.SelectedIndex * 1 > 0 Then
                _hasDependants = 1
                _extraDependants = cbPersonen.SelectedIndex - 1
            End If

            ' Base allowance plus one first-person increase plus one further increase per extra
            ' dependant, all looked up for the chosen year and period.
            txtFreibetrag1.Text = Format(clPfändung.SockelbetragPf(Jahr, _periodIndex) + (_hasDependants * clPfändung.Erhöhungsbetrag1Pf(Jahr, _periodIndex)) + (_extraDependants * clPfändung.Erhöhungsbetrag2Pf(Jahr, _periodIndex)), "0.00")
            txtAbs1.Text = Format(txtFreibetrag1.Text * 1, "0.00")

            '----------------------Einkommen------------------------------------------------------
            Einkommen = itxtEinkommen.Text
            If Einkommen = "" Then Einkommen = 0
            Einkommen = Einkommen * 1
            txtNetto.Text = Format(Einkommen, "0.00")

            '--------------------------------------------Auswertung Höchstbetrag-----------------------------------------
            txtHöchstbetrag.Text = Format(clPfändung.HöchstbetragPf(Jahr * 1, _periodIndex), "0.00")
            txtVoll.Text = Format(txtNetto.Text * 1 - txtHöchstbetrag.Text * 1, "0.00")
            If txtVoll.Text * 1 < 0 Then txtVoll.Text = Format(0, "0.00")

            '-------------------Rundung---------------------------------

            If txtNetto.Text * 1 <= txtHöchstbetrag.Text * 1 Then
                txtRund.Text = Format(Int(txtNetto.Text / clPfändung.SprungPf(_periodIndex)) * clPfändung.SprungPf(_periodIndex), "0.00")
                txtAbrundBetrag.Text = Format(txtNetto.Text - txtRund.Text, "0.00")
            Else
                txtRund.Text = Format(Int(txtHöchstbetrag.Text / clPfändung.SprungPf(_periodIndex)) * clPfändung.SprungPf(_periodIndex), "0.00")
                txtAbrundBetrag.Text = Format(txtHöchstbetrag.Text - txtRund.Text, "0.00")
            End If

            txtFreibetrag1.Text = Format(txtFreibetrag1.Text * 1, "0.00")
            txtAbs1.Text = Format(txtAbs1.Text * 1, "0.00")

            '---------------Überbetrag---------------------------------------------------
            txtÜberbetrag.Text = Format(txtRund.Text * 1 - txtAbs1.Text * 1, "0.00")
            If txtÜberbetrag.Text < 0 Then txtÜberbetrag.Text = Format(0, "0.00")

            '-------------------------------------------------------------

            _tenthsCount = 3 + (_hasDependants * 2) + _extraDependants 'Erstellt Zehntel umrechnung

            lblZehntel.Text = "davon " & _tenthsCount & "/10 bzw. " & 10 - _tenthsCount & "/10:" 'Zeile wird ausgegeben

            ' Example: a surplus of 200 with 5 tenths gives 100.00.
            txtFreibetrag2.Text = Format(txtÜberbetrag.Text * _tenthsCount / 10, "0.00")

            '-------------------Patch-----------------------------------------------

            upPatch()

            '-------------------------------------------------------------------------

            txtZehntelPfändbar.Text = Format(txtÜberbetrag.Text * 1 - txtFreibetrag2.Text * 1, "0.00")
            ' Protected total is the base allowance, the tenths share and the rounding remainder;
            ' the garnishable total is the amount above the maximum plus the garnishable tenths.
            txtSummeUnpfändbar.Text = Format(txtFreibetrag1.Text * 1 + txtFreibetrag2.Text * 1 + txtAbrundBetrag.Text * 1, "0.00")
            txtSummePfändbar.Text = Format(txtVoll.Text * 1 + txtZehntelPfändbar.Text * 1, "0.00")

        Catch
            Exit Sub
        End Try
    End Sub


    '--------------------------------PATCH------------------------------------------------------------------------------------
    Private Sub upPatch()
        ' For 2005 and "Monat" the tenths share is recomputed as Floor(surplus*tenths*10)/100,
        ' truncating to whole cents instead of leaving it to Format. Example: surplus 123.45 with
        ' 3 tenths gives Floor(3703.5) = 3703, shown as 37.03.
        If Jahr = 2005 Then
            If cbZeitraum.Text = "Monat" Then
                Dim Wert
                If cbPersonen.SelectedIndex = 0 Then 'Fling BUG in VB. Richtiges Ergebnis wird sonst häufig mit Fehler
                    Wert = Math.Floor(txtÜberbetrag.Text * _tenthsCount * 10)
                    txtFreibetrag2.Text = Format(Wert / 10 ^ 2, "0.00")
                End If
                ' Only person indexes 0, 1 and 5 get this truncation; the other counts keep the
                ' value from PfändungAusgabe.
                If cbPersonen.SelectedIndex = 1 Then
                    Wert = Math.Floor(txtÜberbetrag.Text * _tenthsCount * 10)
                    txtFreibetrag2.Text = Format(Wert / 10 ^ 2, "0.00")
                End If

                If cbPersonen.SelectedIndex = 5 Then 'Fling BUG in VB. Richtiges Ergebnis wird sonst häufig mit Fehler
                    Wert = Math.Floor(txtÜberbetrag.Text * _tenthsCount * 10)
                    txtFreibetrag2.Text = Format(Wert / 10 ^ 2, "0.00")
                End If
            End If
        End If

        ' Each remaining rule takes one cent off the tenths share for a single combination of
        ' year, person index, period index and minimum income. The income tested is the unrounded
        ' Einkommen, not the rounded amount.
        If Jahr = 2011 Then
            If cbZeitraum.SelectedIndex = 0 And Einkommen >= 1420 Then
                If cbPersonen.SelectedIndex = 1 Then txtFreibetrag2.Text = Format(txtFreibetrag2.Text - 0.01, "0.00")
            End If
        End If

        If Jahr = 2013 And cbPersonen.SelectedIndex = 1 And Einkommen >= 332.5 And cbZeitraum.SelectedIndex = 1 Then
            txtFreibetrag2.Text = Format(txtFreibetrag2.Text - 0.01, "0.00")
        End If

        If Jahr = 2015 And cbPersonen.SelectedIndex = 1 And Einkommen >= 70.5 And cbZeitraum.SelectedIndex = 2 Then
            txtFreibetrag2.Text = Format(txtFreibetrag2.Text - 0.01, "0.00")
        End If

        If Jahr = 2015 And cbPersonen.SelectedIndex = 3 And Einkommen >= 89 And cbZeitraum.SelectedIndex = 2 Then
            txtFreibetrag2.Text = Format(txtFreibetrag2.Text - 0.01, "0.00")
        End If



        If Jahr = 2015 And cbPersonen.SelectedIndex = 1 And Einkommen >= 342.5 And cbZeitraum.SelectedIndex = 1 Then
            txtFreibetrag2.Text = Format(txtFreibetrag2.Text - 0.01, "0.00")
        End If

    End Sub


    ''' <summary>
    ''' Asks for confirmation first. Clearing the boxes and setting the combos fires their change
    ''' handlers, so the results recalculate as each field resets.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim ret = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", vbYesNo, clMain.Programmname)
        If ret = vbNo Then Exit Sub

        itxtBrutto.Text = ""
        itxtWeihnacht.Text = ""
        itxtAbzüge.Text = ""
        itxtMax.Text = ""
        itxtMehrarbeit.Text = ""
        itxtGeschützt.Text = ""
        itxtUrlaub.Text = ""
        cbPersonen.SelectedIndex = 0
        cbGültigkeit.SelectedIndex = 4
        cbZeitraum.SelectedIndex = 0
        itxtEinkommen.Text = ""
        lblStatus.Text = ""
        itxtEinkommen.Focus()
    End Sub

    Private Sub frmPfändung_BackgroundImageLayoutChanged(sender As Object, e As System.EventArgs) Handles Me.BackgroundImageLayoutChanged

    End Sub

    ''' <summary>
    ''' A plain space clears the inputs without asking and, unlike upZurücksetzen, leaves period,
    ''' validity and lblStatus untouched.
    ''' </summary>
    Private Sub frmPfändung_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = " " Then
            itxtBrutto.Text = ""
            itxtWeihnacht.Text = ""
            itxtAbzüge.Text = ""
            itxtMax.Text = ""
            itxtMehrarbeit.Text = ""
            itxtGeschützt.Text = ""
            itxtUrlaub.Text = ""
            cbPersonen.SelectedIndex = 0
            itxtEinkommen.Text = ""
            itxtEinkommen.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets the same defaults as the reset; each selection change triggers a calculation.
    ''' </summary>
    Private Sub frmPfändung_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        clMain.Menü(Me)
        Me.Text = "Lohnpfändungstabellen - " & clMain.Programmname & " - " & clMain.Verlagsname
        cbPersonen.SelectedItem = "keine Person"
        cbZeitraum.SelectedIndex = 0
        cbGültigkeit.SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' Recalculates whenever the form regains focus.
    ''' </summary>
    Private Sub frmPfändung_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Call PfändungAusgabe()
    End Sub

    Private Sub sbJahr_ValueChanged(sender As System.Object, e As System.EventArgs)
        PfändungAusgabe()
    End Sub

    Private Sub nudPersonen_ValueChanged(sender As System.Object, e As System.EventArgs)
        PfändungAusgabe()
    End Sub

    Private Sub cbZeitraum_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbZeitraum.SelectedIndexChanged
        PfändungAusgabe()
    End Sub

    Private Sub itxtEinkommen_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtEinkommen.TextChanged
        PfändungAusgabe()
    End Sub

    Private Sub itxtBrutto_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtBrutto.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtMehrarbeit_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtMehrarbeit.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtWeihnacht_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtWeihnacht.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtMax_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtMax.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtUrlaub_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtUrlaub.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtGeschützt_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtGeschützt.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub itxtAbzüge_TextChanged(sender As System.Object, e As System.EventArgs) Handles itxtAbzüge.TextChanged
        NettoAusgabe()
    End Sub

    Private Sub cbGültigkeit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbGültigkeit.SelectedIndexChanged
        PfändungAusgabe()
    End Sub

    Private Sub cbPersonen_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbPersonen.SelectedIndexChanged
        PfändungAusgabe()
    End Sub

    Private Sub frmPfändung_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space runs the confirmed reset.
        If e.Alt = True And e.KeyCode = Keys.Space Then
            upZurücksetzen()
        End If
    End Sub

    Public Overrides Sub upLesenXml()

        ' PfadMerker supplies the file path, and XmlResolver is cleared so loading does not fetch
        ' external DTDs or entities.
        Dim strPfad As String = PfadMerker
        Dim xmlD As New System.Xml.XmlDocument
        xmlD.XmlResolver = Nothing

        Try
            Call xmlD.Load(strPfad)

            ' Each lookup takes the first element with that name anywhere in the document. A
            ' missing element makes InnerText throw, which the last Catch handles. Text that
            ' matches none of the listed values leaves the current selection unchanged.
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "keine Person" Then cbPersonen.SelectedItem = "keine Person"
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "1 Person" Then cbPersonen.SelectedItem = "1 Person"
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "2 Personen" Then cbPersonen.SelectedItem = "2 Personen"
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "3 Personen" Then cbPersonen.SelectedItem = "3 Personen"
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "4 Personen" Then cbPersonen.SelectedItem = "4 Personen"
            If xmlD.SelectSingleNode("//UnterhaltenePersonen").InnerText = "5 Personen" Then cbPersonen.SelectedItem = "5 Personen"

            If xmlD.SelectSingleNode("//Zeitraum").InnerText = "Monat" Then cbZeitraum.SelectedItem = "Monat"
            If xmlD.SelectSingleNode("//Zeitraum").InnerText = "Woche" Then cbZeitraum.SelectedItem = "Woche"
            If xmlD.SelectSingleNode("//Zeitraum").InnerText = "Tag" Then cbZeitraum.SelectedItem = "Tag"

            If xmlD.SelectSingleNode("//Gültigkeit").InnerText = "1.1.2002 bis 30.6.2005" Then cbGültigkeit.SelectedIndex = 0
            If xmlD.SelectSingleNode("//Gültigkeit").InnerText = "1.7.2005 bis 30.6.2011" Then cbGültigkeit.SelectedIndex = 1
            If xmlD.SelectSingleNode("//Gültigkeit").InnerText = "1.7.2011 bis 30.6.2013" Then cbGültigkeit.SelectedIndex = 2
            If xmlD.SelectSingleNode("//Gültigkeit").InnerText = "1.7.2013 bis 30.6.2015" Then cbGültigkeit.SelectedIndex = 3
            If xmlD.SelectSingleNode("//Gültigkeit").InnerText = "1.7.2015 bis 30.6.2017" Then cbGültigkeit.SelectedIndex = 4

            itxtBrutto.Text = xmlD.SelectSingleNode("//Bruttolohn").InnerText
            itxtUrlaub.Text = xmlD.SelectSingleNode("//Urlaub").InnerText
            itxtMehrarbeit.Text = xmlD.SelectSingleNode("//Mehrarbeit").InnerText
            itxtAbzüge.Text = xmlD.SelectSingleNode("//Abzüge").InnerText
            itxtGeschützt.Text = xmlD.SelectSingleNode("//Geschützt").InnerText
            itxtMax.Text = xmlD.SelectSingleNode("//Max").InnerText
            itxtWeihnacht.Text = xmlD.SelectSingleNode("//Weihnacht").InnerText
            ' Set last, so the loaded income overrides the value NettoAusgabe wrote while the
            ' gross-pay boxes above were being filled.
            itxtEinkommen.Text = xmlD.SelectSingleNode("//Einkommen").InnerText

        Catch ex As System.IO.DirectoryNotFoundException
            ' Only this branch creates the missing folder; all three branches then fall back to
            ' the default selections. Text boxes already filled before the exception keep their
            ' loaded values.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strPfad))

            cbPersonen.Text = cbPersonen.Items(0)
            cbZeitraum.Text = cbZeitraum.Items(0)
            cbGültigkeit.Text = cbGültigkeit.Items(4)

        Catch ex As System.IO.FileNotFoundException

            cbPersonen.Text = cbPersonen.Items(0)
            cbZeitraum.Text = cbZeitraum.Items(0)
            cbGültigkeit.Text = cbGültigkeit.Items(4)
        Catch ex As Exception

            cbPersonen.Text = cbPersonen.Items(0)
            cbZeitraum.Text = cbZeitraum.Items(0)
            cbGültigkeit.Text = cbGültigkeit.Items(4)
        End Try

    End Sub
End Class
