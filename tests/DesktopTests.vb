''' <summary>
''' Checks the desktop window: its caption joins "Desktop" with the program and publisher name, and
''' each of its fifteen buttons opens the form mapped to it. Each target form is hidden before its
''' click, so Visible after PerformClick and DoEvents shows that this click opened it. The button
''' text is the failure message, and each form is closed before the next button is tried.
''' </summary>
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
        Dim knöpfe As New Dictionary(Of Button, Form) From {
            {desktop.cmdLohnsteuer, Forms.frmLohnsteuer}, {desktop.cmgGratifikationab2010, Forms.frmGratifikation},
            {desktop.cmdLStSonstigeBezüge, Forms.frmGratifikation0809}, {desktop.cmdLStKlassenwahl, Forms.frmLStKlassenwahl},
            {desktop.cmdEinkommensteuer, Forms.frmEinkommensteuer}, {desktop.cmdEinkommensteuervor96, Forms.frmEinkommensteuervor96},
            {desktop.cmdKindergeld, Forms.frmFamilienleistungsausgleich}, {desktop.cmdNettolohnab2010, Forms.frmNettolohnab2010},
            {desktop.cmdNettolohn, Forms.frmNettolohn}, {desktop.cmdLohnpfändung, Forms.frmPfändung},
            {desktop.cmdVersorgungsfreibetrag, Forms.frmVersorgungsfreibetrag}, {desktop.cmdMFristen, Forms.frmMutterschaftsfristen},
            {desktop.cmdMGeld, Forms.frmMutterschaftsgeld}, {desktop.cmgMLohn, Forms.frmMutterschaftslohn},
            {desktop.cmdProgrammerläuterungen, Forms.frmErläuterungen}}
        For Each knopf In knöpfe
            knopf.Value.Hide()
            knopf.Key.PerformClick()
            Application.DoEvents()
            Assert.True(knopf.Value.Visible, knopf.Key.Text)
            knopf.Value.Close()
        Next
    End Sub
End Class
