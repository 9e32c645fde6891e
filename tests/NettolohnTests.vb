Imports System.Reflection

Public Class NettolohnTests
    ''' <summary>Opens Nettolohn 2005-2009 with 2009 (1st half), class I, month, KiSt 8 %, KV 14,6 %, 3000 € gross.</summary>
    Private Function Nettolohn2009() As frmNettolohn
        Starten()
        Dim f = Forms.frmNettolohn
        f.Show()
        f.sbJahr.Value = 2009
        f.rbHj1.Checked = True
        f.sbKV.Value = 14.6D
        f.cbZeitraum.SelectedItem = "Monat"
        f.cbStKl.SelectedItem = "I"
        f.rbKiSt8.Checked = True
        f.itxtBrutto.Text = "3000"
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub NettolohnFuer2009()
        Dim f = Nettolohn2009()
        Assert.Equal({"535,33", "29,44", "42,82", "1776,66"}, {f.txtLSt.Text, f.txtSolZ.Text, f.txtKiSt.Text, f.txtNettolohn.Text})
    End Sub

    <Fact>
    Public Sub SpeichernOeffnenNachZielbetragsuche()
        Dim f = Nettolohn2009()
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), "nettolohn2009.xml")
        ' Saved first, so the file holds the plain 3000 € case before the target search changes
        ' the inputs.
        Speichern(f, datei)
        ' A target search (the user types into the target field) before the file is opened.
        f.cbZielbetrag.SelectedItem = "Nettolohn"
        ' Typed key by key through KeyPress, as a user would, so the window's key handlers run.
        Tippen(f.itxtZielbetrag, "2000")
        f.sbJahr.Value = 2005
        Oeffnen(f, datei)
        ' After opening, the year, gross wage and results are the saved ones, not the 2005 or the
        ' outcome of the target search.
        Assert.Equal({"2009", "3000", "535,33", "1776,66"}, {f.sbJahr.Value.ToString(), f.itxtBrutto.Text, f.txtLSt.Text, f.txtNettolohn.Text})
    End Sub

    <Fact>
    Public Sub OeffnenEinerBeschaedigtenDatei()
        Dim f = Nettolohn2009()
        f.sbJahr.Value = 2005
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), "nettolohn-kaputt.xml")
        ' Truncated XML: the root and form elements are never closed.
        IO.File.WriteAllText(datei, "<KompaktRechner><frmNettolohn><Jahr>2010</Jahr>")
        Oeffnen(f, datei)
        ' The expected year is 2009, neither the 2005 set just before nor the 2010 in the broken
        ' file.
        Assert.Equal(2009D, f.sbJahr.Value)
    End Sub

    ''' <summary>Runs cmdKasse_Click; once the modal fund picker shows, aktion works it.</summary>
    Private Sub Kassenwahl(f As frmNettolohn, aktion As Action(Of frmKassewählen))
        Dim fehler As Exception = Nothing
        ' Polling is needed because cmdKasse_Click blocks in the modal picker; the timer ticks
        ' from that dialog's message loop.
        Dim uhr As New Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 Dim k = Forms.frmKassewählen
                                 If Not k.Visible Then Return
                                 ' Stopped before the action runs, so a later tick cannot run it a
                                 ' second time.
                                 uhr.Stop()
                                 Try
                                     aktion(k)
                                 Catch ex As Exception
                                     ' An exception thrown inside the Tick handler would not reach
                                     ' the test, so it is kept and rethrown once the click handler
                                     ' returns.
                                     fehler = ex
                                 End Try
                                 ' Closing a picker the action left open ends the modal call, so
                                 ' Invoke returns.
                                 If k.Visible Then k.Close()
                             End Sub
        uhr.Start()
        GetType(frmNettolohn).GetMethod("cmdKasse_Click", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(f, {f.cmdKasse, EventArgs.Empty})
        uhr.Dispose()
        If fehler IsNot Nothing Then Throw fehler
    End Sub

    <Fact>
    Public Sub KassenwahlUebernimmtDenSatz()
        Dim f = Nettolohn2009()
        clMain.root2 = AppDomain.CurrentDomain.BaseDirectory
        ' Abbrechen after a choice, then Übernehmen without one: the rate stays.
        Kassenwahl(f, Sub(k)
                          k.cbKasse.SelectedItem = "AOK Bayern"
                          k.cmdAbbrechen.PerformClick()
                      End Sub)
        Kassenwahl(f, Sub(k) k.cmdSpeichern.PerformClick())
        ' Neither Abbrechen nor an Übernehmen without a selection changes the 14,6 % set by
        ' Nettolohn2009.
        Assert.Equal(14.6D, f.sbKV.Value)
        Kassenwahl(f, Sub(k)
                          k.cbKasse.SelectedItem = "Techniker Krankenkasse"
                          k.cmdSpeichern.PerformClick()
                      End Sub)
        Application.DoEvents()
        ' 198,00 is half of 13,2 % of 3000.
        Assert.Equal({"13,2", "198,00"}, {f.sbKV.Value.ToString(), f.txtKrankenV.Text})
    End Sub
End Class
