''' <summary>Lohnpfändung, Versorgungsfreibetrag and Familienleistungsausgleich.</summary>
Public Class PfaendungTests
    ''' <summary>Opens the garnishment window and sets table, period, dependants and net income.</summary>
    Private Shared Function Pfaendung(tabelle%, zeitraum%, personen%, einkommen$) As frmPfändung
        Starten()
        Dim f = Forms.frmPfändung
        f.Show()
        ' The callers' names read tabelle 3 as 2013 and 4 as 2015, zeitraum 0 as month, and
        ' personen 1 as one person.
        f.cbGültigkeit.SelectedIndex = tabelle
        f.cbZeitraum.SelectedIndex = zeitraum
        f.cbPersonen.SelectedIndex = personen
        f.itxtEinkommen.Text = einkommen
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Pfaendung2015MonatEinePerson()
        Assert.Equal("260,98", Pfaendung(4, 0, 1, "2000").txtSummePfändbar.Text)
    End Sub

    <Fact>
    Public Sub Pfaendung2013MonatOhneHalbcentKorrektur()
        Dim f = Pfaendung(3, 0, 1, "2000")
        Assert.Equal("280,83", f.txtSummePfändbar.Text)
        f.itxtEinkommen.Text = "1000"
        Application.DoEvents()
        ' At 1000 € nothing is garnishable, and the second allowance also shows zero.
        Assert.Equal({"0,00", "0,00"}, {f.txtSummePfändbar.Text, f.txtFreibetrag2.Text})
    End Sub

    <Fact>
    Public Sub OeffnenFehlenderDateiWaehltAktuelleTabelle()
        Dim f = Pfaendung(3, 1, 2, "100")
        ' A random GUID in the name ensures the file does not exist.
        Oeffnen(f, IO.Path.Combine(IO.Path.GetTempPath(), "fehlt-" & Guid.NewGuid().ToString() & ".xml"))
        f.itxtEinkommen.Text = "1750"
        Application.DoEvents()
        ' By the test's name, this result comes from the current table rather than the 2013 one
        ' chosen before.
        Assert.Equal("473,28", f.txtSummePfändbar.Text)
    End Sub

    <Fact>
    Public Sub Versorgungsfreibetrag2016()
        Starten()
        Dim f = Forms.frmVersorgungsfreibetrag
        f.Show() : f.Activate() : Application.DoEvents()
        f.sbJahr.Value = 2016
        f.itxtVBezSonderzahlungen.Text = ""
        f.itxtVBezMonat.Text = "1500"
        Application.DoEvents()
        ' 1680 plus 504 gives the 2184 total.
        Assert.Equal({"1680,00", "504,00", "2184,00"}, {f.txtVFBJahr.Text, f.txtVFBZJahr.Text, f.txtGesamtJahr.Text})
    End Sub

    <Fact>
    Public Sub Familienleistungsausgleich2016EinKind()
        Starten()
        Dim f = Forms.frmFamilienleistungsausgleich
        f.Show() : f.Activate() : Application.DoEvents()
        f.sbJahr.Value = 2016
        ' Twelve months in the G columns and the first child benefit slot, with zero in H and the
        ' other slots, describe one child for the whole year.
        For Each z In {f.sbKinderFBMonateG, f.sbBetreuFBMonateG, f.sbKiGeldMonate1} : z.Value = 12 : Next
        For Each z In {f.sbKinderFBMonateH, f.sbBetreuFBMonateH, f.sbKiGeldMonate2, f.sbKiGeldMonate3, f.sbKiGeldMonate4} : z.Value = 0 : Next
        Application.DoEvents()
        ' 4608 plus 2640 is 7248, and 2280 is twelve monthly payments of 190.
        Assert.Equal({"4608", "2640", "7248", "2280"},
                     {f.txtKinderFBVZGesamt.Text, f.txtBetreuFBVZGesamt.Text, f.txtSummeKinderFBBetreuFB.Text, f.txtKiGeldVZGesamt.Text})
    End Sub
End Class
