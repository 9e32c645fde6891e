''' <summary>
''' Tests the 2010 to 2016 net wage window, each case starting from NeuesFenster so that no earlier
''' settings file or open window carries over. The cases check the defaults and first results, that
''' settings survive closing, and that a saved file restores both inputs and results. Further cases
''' check a low-wage pension base and that rates saved in the social insurance window reach the
''' calculation once they are reloaded.
''' </summary>
Public Class NettolohnAb2010Tests
    ''' <summary>
    ''' EinstellungenBleibenNachSchliessen relies on this file: closing the window keeps its choices
    ''' for the next instance.
    ''' </summary>
    Private ReadOnly Einstellungen As String = clMain.root & "\EinstellungenNettolohnab2010.xml"

    ''' <summary>A new Nettolohn 2010-2016 window, opened without a settings file of its own.</summary>
    Private Function NeuesFenster() As frmNettolohnab2010
        Starten()
        ' Close comes before the delete, so settings written on close are removed as well; after
        ' Close, the default-instance getter hands out a fresh form.
        If Application.OpenForms("frmNettolohnab2010") IsNot Nothing Then Forms.frmNettolohnab2010.Close()
        IO.File.Delete(Einstellungen)
        Dim fenster = Forms.frmNettolohnab2010
        fenster.Show()
        Application.DoEvents()
        Return fenster
    End Function

    <Fact>
    Public Sub Nettolohn2016AbErsterEingabe()
        Dim f = NeuesFenster()
        Assert.Equal({"2016", "I", "Monat", "Nettolohn", "Gesetzlich", "Baden-Württemberg"},
                     {CStr(f.sbJahr.Value), f.cbStKl.Text, f.cbZeitraum.Text, f.cbZielbetrag.Text, f.cbKrankenversicherung.Text, f.cbBundesländer.Text})
        f.itxtBrutto.Text = "3000"
        ' The assertions follow the Text assignment with no DoEvents, so the results are expected
        ' to update at once.
        Assert.Equal({"452,16", "24,86", "36,17", "1907,06"}, {f.txtLSt.Text, f.txtSolZ.Text, f.txtKiSt.Text, f.txtNettolohn.Text})
        f.ChurchTaxRadio9.Checked = True
        ' 8 % of 452,16 is 36,17 and 9 % is 40,69, so only the church tax changes.
        Assert.Equal("40,69", f.txtKiSt.Text)
    End Sub

    <Fact>
    Public Sub EinstellungenBleibenNachSchliessen()
        Dim f = NeuesFenster()
        f.cbBundesländer.SelectedItem = "Bayern"
        f.ChurchTaxRadio9.Checked = True
        f.Close()
        f = Forms.frmNettolohnab2010
        f.Show()
        Application.DoEvents()
        Assert.Equal("Bayern", f.cbBundesländer.Text)
        Assert.True(f.ChurchTaxRadio9.Checked)
    End Sub

    <Fact>
    Public Sub SpeichernUndOeffnen()
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), "nettolohn2010.ntl")
        Dim f = NeuesFenster()
        f.sbJahr.Value = 2015
        f.cbStKl.SelectedItem = "III"
        f.cbBundesländer.SelectedItem = "Sachsen"
        f.itxtBrutto.Text = "2500"
        f.sbKinderFB.Value = 1.5D
        f.sbKiGeld.Value = 2
        f.ChurchTaxRadio9.Checked = True
        f.rbPVSatz2.Checked = True
        f.itxtKVZ.Text = "0,9"
        f.chkDezember.Checked = True
        f.rbNettoAbzug.Checked = True
        f.itxtNettozuschlag.Text = "50"
        ' Collects the result fields so that values computed before saving can be compared with
        ' those recomputed after opening in a fresh window.
        Dim ergebnisse = Function(x As frmNettolohnab2010) {x.txtLSt.Text, x.txtSolZ.Text, x.txtKiSt.Text, x.txtSummeSV.Text, x.txtKindergeld.Text, x.txtNettolohn.Text, x.txtAuszahlung.Text}
        Dim vorher = ergebnisse(f)
        Speichern(f, datei)

        f = NeuesFenster()
        Oeffnen(f, datei)
        IO.File.Delete(datei)
        Assert.Equal({"2015", "III", "Sachsen", "2500", "1,5", "2", "0,9", "50"},
                     {CStr(f.sbJahr.Value), f.cbStKl.Text, f.cbBundesländer.Text, f.itxtBrutto.Text, CStr(f.sbKinderFB.Value), CStr(f.sbKiGeld.Value), f.itxtKVZ.Text, f.itxtNettozuschlag.Text})
        Assert.True(f.ChurchTaxRadio9.Checked And f.rbPVSatz2.Checked And f.chkDezember.Checked And f.rbNettoAbzug.Checked)
        Assert.Equal(vorher, ergebnisse(f))
    End Sub

    <Fact>
    Public Sub Gleitzone2015()
        Dim f = NeuesFenster()
        f.sbJahr.Value = 2015
        f.itxtBrutto.Text = "600"
        Assert.Equal("532,08", f.txtBemGRV.Text)
    End Sub

    <Fact>
    Public Sub SozialversicherungAktuellGiltNachNeustart()
        Starten()
        Dim sv = Forms.frmSozialversicherungAktuell
        sv.Show()
        sv.itxtRVSatz.Text = "19,00"
        ' Speichern ends with a message box: close it when it shows.
        Dim uhr As New Windows.Forms.Timer With {.Interval = 100}
        ' The WinForms timer ticks on the UI thread while the message box runs its own loop, so
        ' the handler can close the box and PerformClick can return.
        AddHandler uhr.Tick, Sub()
                                 ' Read once: the active window can change between two reads.
                                 Dim offen = Form.ActiveForm
                                 If offen IsNot Nothing AndAlso offen IsNot sv Then offen.Close()
                             End Sub
        uhr.Start()
        sv.cmdSpeichern.PerformClick()
        uhr.Dispose()
        Try
            ' Reloads the defaults, then reads the saved XML, as a restart would.
            clMain.ParameterSV()
            Startroutine("upLesenXmlSV")
            Dim f = NeuesFenster()
            f.itxtBrutto.Text = "3000"
            ' Half of 19,00 % of 3000 gives the expected 285,00 pension share.
            Assert.Equal("285,00", f.txtRentenV.Text)
        Finally
            ' Deleting the saved file and reloading restores the default rates for later tests.
            IO.File.Delete(clMain.root & "\EinstellungenSV.xml")
            clMain.ParameterSV()
        End Try
    End Sub
End Class
