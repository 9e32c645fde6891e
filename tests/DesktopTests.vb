Public Class DesktopTests
    <Fact>
    Public Sub DesktopOeffnetMitTitel()
        Starten()
        Forms.frmHauptmenü.Show()
        Application.DoEvents()
        Assert.Equal("Desktop - " & clMain.Programmname & " - " & clMain.Verlagsname, Forms.frmHauptmenü.Text)
    End Sub

    <Fact>
    Public Sub JederKnopfOeffnetSeinFenster()
        Starten()
        Dim desktop = Forms.frmHauptmenü
        desktop.Show()
        Dim knöpfe As New Dictionary(Of Button, String) From {
            {desktop.cmdLohnsteuer, "frmLohnsteuer"}, {desktop.cmgGratifikationab2010, "frmGratifikation"},
            {desktop.cmdLStKlassenwahl, "frmLStKlassenwahl"}, {desktop.cmdEinkommensteuer, "frmEinkommensteuer"},
            {desktop.cmdEinkommensteuervor96, "frmEinkommensteuervor96"}, {desktop.cmdKindergeld, "frmFamilienleistungsausgleich"},
            {desktop.cmdNettolohnab2010, "frmNettolohnab2010"}, {desktop.cmdNettolohn, "frmNettolohn"},
            {desktop.cmdLohnpfändung, "frmPfändung"}, {desktop.cmdVersorgungsfreibetrag, "frmVersorgungsfreibetrag"},
            {desktop.cmdMFristen, "frmMutterschaftsfristen"}, {desktop.cmdMGeld, "frmMutterschaftsgeld"},
            {desktop.cmgMLohn, "frmMutterschaftslohn"}, {desktop.cmdProgrammerläuterungen, "frmErläuterungen"}}
        For Each knopf In knöpfe
            knopf.Key.PerformClick()
            Application.DoEvents()
            Dim fenster = Application.OpenForms(knopf.Value)
            Assert.True(fenster IsNot Nothing AndAlso fenster.Visible, knopf.Value)
            fenster.Close()
        Next
    End Sub
End Class
