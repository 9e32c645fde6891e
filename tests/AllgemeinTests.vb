Imports System.Reflection

''' <summary>The shared windows: Programmeinstellungen, Programmerläuterungen, the title window, and IntelliText.</summary>
Public Class AllgemeinTests
    <Fact>
    Public Sub EinstellungenGeltenBeimStart()
        Starten()
        ' The settings file is deleted in Finally, so Lohnsteuer as start window and the disabled
        ' title window do not carry over into other tests, even when an assertion fails.
        Dim datei = clMain.root & "\EinstellungenAllgemein.xml"
        Try
            Dim fenster = Forms.frmEinstellungen
            fenster.Show()
            Application.DoEvents()
            fenster.rbLohnsteuertabellen.Checked = True
            fenster.chkTitelbild.Checked = False
            fenster.cmdSpeichern.PerformClick()
            ' The saved choices are read back by the start routine and checked in clMain's private
            ' shared fields through Feld, not on the settings window.
            Startroutine("upLesenXml")
            Assert.Equal("Lohnsteuer", Feld("Startfenster"))
            Assert.False(Feld("Titelbild"))
        Finally
            IO.File.Delete(datei)
        End Try
    End Sub

    <Fact>
    Public Sub ErlaeuterungenZeigenSeiteDesRechners()
        Starten()
        ' absender must be set before Show, because the window picks its help folder from it; for
        ' frmLohnsteuer that folder is "lst".
        clMain.absender = "frmLohnsteuer"
        Dim fenster = Forms.frmErläuterungen
        fenster.Show()
        Application.DoEvents()
        ' Mono's null browser drops the URL, so the page is read from the folder the window chose:
        ' Activated and Themenübersicht load Hilfe/<folder>/index.htm beside the exe
        ' (CodeBase: xunit runs a shadow copy).
        Dim ordner = GetType(frmErläuterungen).GetField("folder", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster)
        Assert.Equal("lst", ordner)
        Assert.True(IO.File.Exists(IO.Path.GetDirectoryName(New Uri(GetType(clMain).Assembly.CodeBase).LocalPath) & "/Hilfe/" & ordner & "/index.htm"))
        fenster.Close()
    End Sub

    <Fact>
    Public Sub TitelbildSchliesstSichSelbst()
        Starten()
        ' The title window's own timer closes it after 3000 ms, well under the 8-second limit. The
        ' 10-second guard only keeps ShowDialog from hanging, and if it has to fire, the assertion
        ' still fails.
        Dim wache As New Timer With {.Interval = 10000, .Enabled = True}
        AddHandler wache.Tick, Sub() Forms.frmTitelbild.Close()
        Dim uhr = Diagnostics.Stopwatch.StartNew()
        Forms.frmTitelbild.ShowDialog()
        wache.Dispose()
        Assert.True(uhr.Elapsed.TotalSeconds < 8)
    End Sub

    <Fact>
    Public Sub IntelliTextFiltertTasten()
        Dim box As New IntelliText.IntelliText()
        box.CreateControl()
        ' Each pair is typed keys and expected text. At most two digits are kept after the comma,
        ' a second comma and a leading comma are dropped, nothing follows a leading 0, and letters
        ' are refused.
        For Each fall In {({"1234,567", "1234,56"}), ({"1,2,3", "1,23"}), ({",5", "5"}), ({"05", "0"}), ({"12a3", "123"})}
            box.Text = ""
            Tippen(box, fall(0))
            Assert.Equal(fall(1), box.Text)
        Next
    End Sub

    ''' <summary>
    ''' A wrong name makes GetField return Nothing, so GetValue throws a NullReferenceException
    ''' instead of yielding a value.
    ''' </summary>
    Private Function Feld(name As String) As Object
        Return GetType(clMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function
End Class
