Imports System.IO

''' <summary>
''' Gratifikation (frmGratifikation) and Gratifikation 2008/2009 (frmGratifikation0809): the bonus
''' calculation, Öffnen after a target search and Neu berechnen.
''' </summary>
Public Class GratifikationTests
    <Fact>
    Public Sub GratifikationBerechnetLohnsteuerUndNetto()
        Starten()
        Dim f = Forms.frmGratifikation
        f.Show()
        ' The expected SolZ 78,26 is 5.5 % of the 1423,00 tax cut to whole cents (78.265), and
        ' KiSt 128,07 is 9 % of it.
        f.rbMaxjahr.Checked = True
        f.cbStKl.SelectedItem = "I"
        f.cbBundesländer.SelectedItem = "Nordrhein-Westfalen"
        f.cbKrankenversicherung.SelectedItem = "Gesetzlich"
        f.itxtKVZ.Text = "1,1"
        f.rbKiSt9.Checked = True
        f.itxtBruttoSonst.Text = "40000"
        f.itxtBrutto.Text = "5000"
        Application.DoEvents()
        Assert.Equal({"1423,00", "78,26", "128,07", "2349,42"},
                     {f.txtLSt.Text, f.txtSolZ.Text, f.txtKiSt.Text, f.txtNettogratifikation.Text})
    End Sub

    ''' <summary>2008, class I, annual wage 40 000, bonus 5000: LSt = tax(45 000) - tax(40 000) by the 2008 PAP.</summary>
    <Fact>
    Public Sub Gratifikation0809BerechnetLohnsteuerUndNetto()
        Starten()
        Dim f = Forms.frmGratifikation0809
        f.Show()
        f.rbMaxjahrkleiner1.Checked = True
        f.cbStKl.SelectedItem = "I"
        f.cbBundesländer.SelectedItem = "alte Bundesländer"
        f.sbKV.Value = 14.6D
        f.rbKiSt9.Checked = True
        f.itxtBruttoSonst.Text = "40000"
        f.itxtBrutto.Text = "5000"
        Application.DoEvents()
        ' Here SolZ 95,48 is 5.5 % and KiSt 156,24 is 9 % of the 1736,00 tax.
        Assert.Equal({"1736,00", "95,48", "156,24", "1979,78"},
                     {f.txtLSt.Text, f.txtSolZ.Text, f.txtKiSt.Text, f.txtNettogratifikation.Text})
    End Sub

    <Fact>
    Public Sub OeffnenNachZielsucheBehaeltGratifikation()
        Starten()
        Dim datei = Path.Combine(Path.GetTempPath(), "GratifikationOeffnen.gra")
        ' Both windows are typed as Standartformular, so their controls are reached by name
        ' through Feld instead of through typed members.
        For Each f As Standartformular In {Forms.frmGratifikation, Forms.frmGratifikation0809}
            f.Show()
            Feld(f, "itxtBruttoSonst").Text = "40000"
            ' The target is cleared, so the bonus is entered directly and not searched from a
            ' target.
            Feld(f, "itxtZielbetrag").Text = ""
            Feld(f, "itxtBrutto").Text = "5000"
            Application.DoEvents()
            Dim lohnsteuer = Feld(f, "txtLSt").Text
            Speichern(f, datei)
            ' A typed target searches the gross and replaces the bonus.
            Tippen(Feld(f, "itxtZielbetrag"), "3000")
            ' This proves the search really replaced the bonus, so the later equality can only
            ' come from Oeffnen.
            Assert.NotEqual("5000", Feld(f, "itxtBrutto").Text)
            Oeffnen(f, datei)
            ' The tax read before saving must match again, so the restored bonus has also been
            ' recomputed, not only shown.
            Assert.Equal({"5000", lohnsteuer}, {Feld(f, "itxtBrutto").Text, Feld(f, "txtLSt").Text})
        Next
    End Sub

    <Fact>
    Public Sub NeuBerechnenSuchtBruttoZumZielbetrag()
        Starten()
        Dim datei = Path.Combine(Path.GetTempPath(), "GratifikationZiel.gra")
        For Each f As Standartformular In {Forms.frmGratifikation, Forms.frmGratifikation0809}
            f.Show()
            CType(Feld(f, "rbNettogratifikation"), RadioButton).Checked = True
            Feld(f, "itxtBruttoSonst").Text = "40000"
            Feld(f, "itxtZielbetrag").Text = "3000"
            ' The bonus is left empty, so the saved file carries only the target for the search.
            Feld(f, "itxtBrutto").Text = ""
            Speichern(f, datei)
            ' Opening the file sets the target from code, as the issue describes.
            Oeffnen(f, datei)
            CType(Feld(f, "cmdBerechnen"), Button).PerformClick()
            Application.DoEvents()
            ' The net bonus must equal the target to the cent, so the searched gross hits it
            ' exactly.
            Assert.Equal("3000,00", Feld(f, "txtNettogratifikation").Text)
        Next
    End Sub

    Private Shared Function Feld(fenster As Form, name As String) As Control
        ' Find searches nested containers too; index 0 throws when no control has that name.
        Return fenster.Controls.Find(name, True)(0)
    End Function
End Class
