''' <summary>
''' Checks the income tax of frmEinkommensteuer and the tariff tables of frmEinkommensteuervor96
''' against fixed results, and that saving and opening restores the inputs. Tariffenster shows and
''' activates the tariff window, then sets year and income, running DoEvents so the handlers have
''' filled the outputs before they are read. Expected texts use a comma as decimal separator, as the
''' "0.00" formats produce under a German culture.
''' </summary>
Public Class EinkommensteuerTests
    ''' <summary>The tariff window fills its year tables in Activated, so it must be the active window.</summary>
    Private Function Tariffenster(jahr As Integer, einkommen As String) As frmEinkommensteuervor96
        Dim f = Forms.frmEinkommensteuervor96
        f.Show()
        f.Activate()
        Application.DoEvents()
        f.sbJahr.Value = jahr
        f.itxtEinkommen.Text = einkommen
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub EinkommensteuerMitSolZUndKirchensteuer()
        Starten()
        Dim f = Forms.frmEinkommensteuer
        f.Show()
        Application.DoEvents()
        f.sbJahr.Value = 2016
        f.rbGrund.Checked = True
        ' All child options are set to zero, so only the basic tariff remains. The expected SolZ
        ' 694,98 is 5.5 % and KiSt 1010,88 is 8 % of the 12636,00 tax.
        f.rbKinderzahlKinderFB.Checked = True : f.rbKinderzahlBetreuFB.Checked = True : f.rbKinderzahlKiGeld.Checked = True
        f.sbKinderFB.Value = 0 : f.sbBetreuFB.Value = 0 : f.sbKindergeld.Value = 0
        f.chkSolZ.Checked = True : f.chkKiSt.Checked = True : f.rbKiSt8.Checked = True
        f.itxtEinkommen.Text = "50000"
        Application.DoEvents()
        Assert.Equal({"12636,00", "694,98", "1010,88"}, {f.txtEinkommensteuer.Text, f.txtSolZ.Text, f.txtKiSt.Text})
    End Sub

    ''' <summary>1990 (DM, 54er Stufe: 49950) and 2016 (€) against §32a EStG of each year.</summary>
    <Fact>
    Public Sub TarifeDMUndEuro()
        Starten()
        Dim f = Tariffenster(1990, "50000")
        Assert.Equal({"11084", "8208", "DM"}, {f.txtESt.Text, f.txtEinkommensteuerSplitting.Text, f.lblWährung1.Text})
        f = Tariffenster(2016, "50000")
        Assert.Equal({"12636", "7914", "€"}, {f.txtESt.Text, f.txtEinkommensteuerSplitting.Text, f.lblWährung1.Text})
    End Sub

    ''' <summary>The untaxed step ends below the first taxed one: 2001 at 14094 DM, 2013 above 8130 €.</summary>
    <Fact>
    Public Sub TabellenstartSchliesstAnTarifAn()
        Starten()
        Dim f = Tariffenster(2001, "14000")
        ' For 14000 the untaxed step runs to 14093 DM. The splitting step ends at 28187, one below
        ' twice the first taxed amount 14094.
        Assert.Equal({"0", "von 0 DM bis 14093 DM", "von 0 DM bis 28187 DM"}, {f.txtESt.Text, f.txtTabellenstufenGrund.Text, f.txtTabellenstufenSplitting.Text})
        f = Tariffenster(2001, "14094")
        Assert.Equal("von 14094 DM bis 14147 DM", f.txtTabellenstufenGrund.Text)
        Assert.NotEqual("0", f.txtESt.Text)
        f = Tariffenster(2013, "8200")
        ' 8200 lies just above the 8130 € allowance, so the tax is small (9), and the splitting
        ' allowance 16260 is twice 8130.
        Assert.Equal({"9", "8130", "16260"}, {f.txtESt.Text, f.txtGrundFB.Text, f.txtGrundFBSplitting.Text})
    End Sub

    <Fact>
    Public Sub SpeichernUndOeffnen()
        Starten()
        ' The folder does not exist yet: Speichern creates it.
        Dim ordner = IO.Path.Combine(IO.Path.GetTempPath(), "est-test")
        Dim datei = IO.Path.Combine(ordner, "est-test.xml")
        Dim f = Forms.frmEinkommensteuer
        f.Show()
        f.sbJahr.Value = 2015 : f.rbSplitting.Checked = True : f.rbKiSt9.Checked = True
        f.itxtEinkommen.Text = "60000"
        Speichern(f, datei)
        ' Every saved field is changed before Oeffnen, so each value in the assertion can only
        ' have come from the file.
        f.sbJahr.Value = 2016 : f.rbGrund.Checked = True : f.rbKiSt8.Checked = True
        f.itxtEinkommen.Text = "1"
        Oeffnen(f, datei)
        Assert.Equal({"2015", "True", "True", "60000"}, {f.sbJahr.Value.ToString(), f.rbSplitting.Checked.ToString(), f.rbKiSt9.Checked.ToString(), f.itxtEinkommen.Text})
        Dim t = Tariffenster(1990, "50000")
        Speichern(t, datei)
        ' The call switches the same tariff window that t holds to 2016 and income 1, which
        ' Oeffnen must undo.
        Tariffenster(2016, "1")
        Oeffnen(t, datei)
        Assert.Equal({"1990", "50000", "11084"}, {t.sbJahr.Value.ToString(), t.itxtEinkommen.Text, t.txtESt.Text})
        ' Removing the whole folder lets the next run start again without it.
        IO.Directory.Delete(ordner, True)
    End Sub
End Class
