Public Class LohnsteuerTests
    ''' <summary>Opens the Lohnsteuer window with every input the tests read set (Bayern, statutory insurance).</summary>
    Private Function Lohnsteuer(jahr As Integer, klasse As String, zeitraum As String, brutto As String, Optional kvZusatz As String = "") As frmLohnsteuer
        Starten()
        Dim f = Forms.frmLohnsteuer
        f.Show()
        f.sbJahr.Value = jahr : f.cbStKl.SelectedItem = klasse : f.cbZeitraum.SelectedItem = zeitraum
        f.cbBundesländer.SelectedItem = "Bayern" : f.rbRVGesetzlich.Checked = True : f.cbKrankenversicherung.SelectedIndex = 0
        f.itxtKVZ.Text = kvZusatz : f.itxtKV.Text = "" : f.chkPvZuschlag.Checked = False : f.sbKinder.Value = 0
        f.rbAllgemeine.Checked = True : f.chkVorsorge.Checked = False : f.chkSolZ.Checked = True : f.chkKiSt.Checked = True : f.rbKiSt8.Checked = True
        f.itxtBrutto.Text = brutto
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub LohnsteuerSolZKirchensteuer()
        ' zvE 30000 - 1000 - 36 - Vorsorgepauschale 4518 = 24446; §32a 2016: 3797.
        Dim f = Lohnsteuer(2016, "I", "Jahr", "30000", "0,9")
        Assert.Equal({"3797,00", "208,83", "303,76"}, {f.txtLohnsteuer.Text, f.txtSolZ.Text, f.txtKiSt.Text})
    End Sub

    <Fact>
    Public Sub SpeichernOeffnenStelltTabelleWiederHer()
        ' From 2010 on PensionInsuranceStatus holds the pension insurance, not the table.
        Dim f = Lohnsteuer(2016, "I", "Monat", "2500")
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), "LohnsteuerTests.lst")
        For Each vorsorge In {False, True}
            f.rbBesondere.Checked = True : f.chkVorsorge.Checked = vorsorge
            Speichern(f, datei)
            f.rbAllgemeine.Checked = True : f.chkVorsorge.Checked = Not vorsorge
            Oeffnen(f, datei)
            Assert.True(f.rbBesondere.Checked)
            Assert.Equal(vorsorge, f.chkVorsorge.Checked)
        Next
    End Sub

    <Fact>
    Public Sub VorsorgepauschaleUndTabellenstufeZumEingegebenenLohn()
        ' 30000 €: 0,64 * 9,35 % + 8,175 % of the wage = 4247,70; the marginal-rate run's 30720 € gave 4350.
        Assert.Equal("4248,00", Lohnsteuer(2016, "I", "Monat", "2500").txtVorsorge.Text)
        Assert.Equal("Tabellenstufe: 4999,50 bis 5003,99 DM", Lohnsteuer(2001, "I", "Monat", "5000").lblTabellenStufen.Text)
    End Sub

    <Fact>
    Public Sub JahresroutinenUeberLStWeiche()
        Starten()
        ' Year, class, period (1 year, 2 month), gross in cents, table (PensionInsuranceStatus), KV-Zusatz,
        ' expected LSt and SolZ for the period in cents.
        Dim fälle(,) As Double = {
            {2001, 1, 2, 500000, 0, 0, 91350, 5024},       ' DM, step 59994: zvE 53946 + 27 -> 10962 a year
            {2003, 1, 2, 250000, 0, 0, 44875, 2468},       ' step 29988: zvE 26928 + 18 -> 5385
            {2005, 1, 2, 250000, 0, 0, 40500, 2227},       ' Vorsorgepauschale 2085: zvE 26959 -> 4860
            {2005, 1, 2, 250000, 1, 0, 41991, 2309},       ' special table, Vorsorgepauschale 1500: zvE 27544 -> 5039
            {2016, 2, 1, 3000000, 0, 0.9, 325500, 17902},  ' relief for single parents 1908: zvE 22538 -> 3255
            {2016, 3, 1, 3000000, 0, 0.9, 119400, 0}}      ' minimum lump sum 3000: zvE 24168, splitting 2 * 597; SolZ threshold 1944
        For i = 0 To fälle.GetUpperBound(0)
            clMain.InputClear()
            clMain.JAHR = fälle(i, 0) : clMain.TaxClass = fälle(i, 1) : clMain.PayPeriod = fälle(i, 2)
            clMain.GrossWage = fälle(i, 3) : clMain.PensionInsuranceStatus = fälle(i, 4) : clMain.HealthSurcharge = fälle(i, 5)
            clMain.LStWeiche()
            Assert.Equal({fälle(i, 0), fälle(i, 6), fälle(i, 7)}, {fälle(i, 0), clMain.WageTaxPeriod, clMain.SolidarityTaxPeriod})
        Next
    End Sub
End Class
