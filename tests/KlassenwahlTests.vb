''' <summary>
''' Checks the tax class comparison window for two earners with the same inputs, a monthly wage of
''' 2500 in Hessen. Klassenwahl fills both sides from one tuple per side and runs DoEvents so the
''' results are computed before they are read. Equal sides give the same class IV tax and a factor
''' of 1,000.
''' </summary>
Public Class KlassenwahlTests
    Private Shared Function Klassenwahl() As frmLStKlassenwahl
        Starten()
        Dim f = Forms.frmLStKlassenwahl
        f.Show()
        f.rbMonat.Checked = True
        f.IncomeTaxRadio.Checked = True
        For Each seite In {(f.cbBundesländer1, f.itxtBrutto1, f.itxtFreibetrag1, f.itxtHinzu1, f.cbKrankenversicherung1, f.HealthSurchargeTextBox1, f.rbPVJa1, f.rbRVGesetzlich1),
                           (f.cbBundesländer2, f.itxtBrutto2, f.itxtFreibetrag2, f.itxtHinzu2, f.cbKrankenversicherung2, f.HealthSurchargeTextBox2, f.rbPVJa2, f.rbRVGesetzlich2)}
            seite.Item1.SelectedItem = "Hessen"
            seite.Item2.Text = "2500"
            seite.Item3.Text = ""
            seite.Item4.Text = ""
            seite.Item5.SelectedIndex = 0
            seite.Item6.Text = "1,1"
            seite.Item7.Checked = True
            seite.Item8.Checked = True
        Next
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub KlassenwahlHessen()
        Dim f = Klassenwahl()
        Assert.Equal({"313,16", "313,16", "99,50", "582,83", "1,000"},
                     {f.txtIV1.Text, f.txtIV2.Text, f.ClassIIITextBox1.Text, f.txtV2.Text, f.lblFaktor.Text & f.txtFaktor.Text})
    End Sub

    <Fact>
    Public Sub SpeichernOeffnenBehaeltAusgabeart()
        Dim f = Klassenwahl()
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), "klassenwahl_test.lkw")
        Speichern(f, datei)
        f.SolidarityChurchTaxRadio.Checked = True
        Oeffnen(f, datei)
        IO.File.Delete(datei)
        ' The output type was switched after saving, so its return shows that Oeffnen restores it.
        Assert.True(f.IncomeTaxRadio.Checked)
    End Sub
End Class
