''' <summary>
''' Drives the maternity windows through their default instances. The deadline cases set the
''' expected and actual birth dates and read the protection periods. The other two cases fill the
''' maternity pay and maternity wage windows and read the amounts. Each case calls Starten first and
''' pumps messages before it reads any result.
''' </summary>
Public Class MutterschaftTests
    Private Shared Function Fristen(erwartet As Date, geboren As Date, art As Integer) As frmMutterschaftsfristen
        Starten()
        Dim f = Forms.frmMutterschaftsfristen
        f.Show()
        f.dtpMutmaßlicherEntbindungstermin.Value = erwartet
        f.chkgebTermin.Checked = True
        f.dtpEntbindungstermin.Value = geboren
        f.cbGeburtsart.SelectedIndex = art
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub FristenNormalgeburt()
        ' The expected values fit a start 42 days before the expected 28.7. and an end 56 days
        ' after the birth on 24.7., plus the 4 days the birth came early, giving 22.9.; 16.6. to
        ' 22.9. counted with both ends is 99 days.
        Dim f = Fristen(#7/28/2016#, #7/24/2016#, 0)
        Assert.Equal({"16.06.2016", "22.09.2016", "99"}, {f.txtSchutzfristBeginn.Text, f.txtSchutzfristEnde.Text, f.txtSchutzfristDauer.Text})
    End Sub

    <Fact>
    Public Sub FruehgeburtZaehltBisZumGezeigtenEnde()
        ' 26.01.2016 lies 280 days before the expected 1.11.2016, and 09.09.2016 is the day before
        ' the birth; counted inclusively, with February having 29 days, the span is 228 days, the
        ' same figure the pregnancy length must show.
        Dim f = Fristen(#11/1/2016#, #9/10/2016#, 2)
        Assert.Equal({"26.01.2016", "09.09.2016", "228"}, {f.txtBisBeginnSchutzfristBeginn.Text, f.txtBisBeginnSchutzfristEnde.Text, f.txtBisBeginnSchutzfristDauer.Text})
        Assert.Equal("228", f.txtSchwangerschaftDauer.Text)
    End Sub

    <Fact>
    Public Sub MutterschaftsgeldMitZuschuss()
        Starten()
        Dim f = Forms.frmMutterschaftsgeld
        f.Show()
        f.cbBemessungszeitraum.SelectedIndex = 1
        f.rbGesetzlich.Checked = True
        f.itxtEntgelt.Text = "2700"
        Application.DoEvents()
        Assert.Equal({"13,00", "17,00"}, {f.txtMutterschaftsgeldTag.Text, f.txtZuschussTag.Text})
    End Sub

    <Fact>
    Public Sub MutterschaftslohnArbeitgeberanteile()
        Starten()
        Dim f = Forms.frmMutterschaftslohn
        f.Show()
        f.cbBundesländer.SelectedItem = "Bayern"
        f.rbMaxjahr.Checked = True
        f.cbBemessungszeitraum.SelectedIndex = 1
        f.itxtEntgeltVerringert.Text = ""
        f.itxtEntgelt.Text = "9000"
        Application.DoEvents()
        Assert.Equal("579,75", f.txtAnteilGesamtMonat.Text)
    End Sub
End Class
