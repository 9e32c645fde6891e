Public Class DesktopTests
    <Fact>
    Public Sub DesktopOeffnetMitTitel()
        Starten()
        Forms.frmHauptmenü.Show()
        Application.DoEvents()
        Assert.Equal("Desktop - " & clMain.Programmname & " - " & clMain.Verlagsname, Forms.frmHauptmenü.Text)
    End Sub
End Class
