' Drives an income tax form for the years 1958 to 2016, where the income text box, the year spin
' control and the year slider all feed EStAusgabe. EStAusgabe runs again after every input change,
' key press, reset and activation. StartzvEK is filled with one starting value per year whenever
' the form is activated. ApplyTariff1994 and ApplyTariff1995 turn the shared ERWERB value into
' ZoneTableValue through stepped thresholds. The two year controls mirror each other, and income
' and year are saved to and restored from the XML file named by PfadMerker, with 2016 as the
' fallback year.
Partial Public Class frmEinkommensteuervor96
    Inherits Standartformular


    ''' <summary>
    ''' Maps ERWERB to ZoneTableValue through thresholds 54 apart. Every test runs and each later
    ''' one overwrites the earlier result, so the result is the value of the highest threshold
    ''' reached, which requires the thresholds to stay in ascending order. Below 11070 the result
    ''' stays 0. Example: ERWERB = 11200 passes 11070, 11124 and 11178 but not 11232, giving 99.
    ''' </summary>
    Private Sub ApplyTariff1994()
        ZoneTableValue = 0
        If ERWERB >= 11070 Then ZoneTableValue = 33
        If ERWERB >= 11124 Then ZoneTableValue = 66
        If ERWERB >= 11178 Then ZoneTableValue = 99
        ' Values rise mostly by 33, with occasional steps of 30 (99 to 129) and one of 36 (1410 to
        ' 1446).
        If ERWERB >= 11232 Then ZoneTableValue = 129
        If ERWERB >= 11286 Then ZoneTableValue = 162
        If ERWERB >= 11340 Then ZoneTableValue = 195
        If ERWERB >= 11394 Then ZoneTableValue = 228
        If ERWERB >= 11448 Then ZoneTableValue = 261
        If ERWERB >= 11502 Then ZoneTableValue = 291
        If ERWERB >= 11556 Then ZoneTableValue = 324
        If ERWERB >= 11610 Then ZoneTableValue = 357
        If ERWERB >= 11664 Then ZoneTableValue = 390
        If ERWERB >= 11718 Then ZoneTableValue = 423
        If ERWERB >= 11772 Then ZoneTableValue = 456
        If ERWERB >= 11826 Then ZoneTableValue = 489
        If ERWERB >= 11880 Then ZoneTableValue = 519
        If ERWERB >= 11934 Then ZoneTableValue = 552
        If ERWERB >= 11988 Then ZoneTableValue = 585
        If ERWERB >= 12042 Then ZoneTableValue = 618
        If ERWERB >= 12096 Then ZoneTableValue = 651
        If ERWERB >= 12150 Then ZoneTableValue = 684
        If ERWERB >= 12204 Then ZoneTableValue = 717
        If ERWERB >= 12258 Then ZoneTableValue = 750
        If ERWERB >= 12312 Then ZoneTableValue = 783
        If ERWERB >= 12366 Then ZoneTableValue = 816
        If ERWERB >= 12420 Then ZoneTableValue = 849
        If ERWERB >= 12474 Then ZoneTableValue = 882
        If ERWERB >= 12528 Then ZoneTableValue = 915
        If ERWERB >= 12582 Then ZoneTableValue = 948
        If ERWERB >= 12636 Then ZoneTableValue = 981
        If ERWERB >= 12690 Then ZoneTableValue = 1014
        If ERWERB >= 12744 Then ZoneTableValue = 1047
        If ERWERB >= 12798 Then ZoneTableValue = 1080
        If ERWERB >= 12852 Then ZoneTableValue = 1113
        If ERWERB >= 12906 Then ZoneTableValue = 1146
        If ERWERB >= 12960 Then ZoneTableValue = 1179
        If ERWERB >= 13014 Then ZoneTableValue = 1212
        If ERWERB >= 13068 Then ZoneTableValue = 1245
        If ERWERB >= 13122 Then ZoneTableValue = 1278
        If ERWERB >= 13176 Then ZoneTableValue = 1311
        If ERWERB >= 13230 Then ZoneTableValue = 1344
        If ERWERB >= 13284 Then ZoneTableValue = 1377
        If ERWERB >= 13338 Then ZoneTableValue = 1410
        If ERWERB >= 13392 Then ZoneTableValue = 1446
        If ERWERB >= 13446 Then ZoneTableValue = 1479
        If ERWERB >= 13500 Then ZoneTableValue = 1512
        If ERWERB >= 13554 Then ZoneTableValue = 1545
        ' Any ERWERB at or above this last threshold gets this single value instead of continuing
        ' the step pattern.
        If ERWERB >= 13608 Then ZoneTableValue = 100000
    End Sub

    ''' <summary>
    ''' Uses the same overwrite-in-order scheme as ApplyTariff1994, but starts later at 11556 and
    ''' runs further, to 15174, rising about 27 to 30 for each 54 of ERWERB. Example: ERWERB = 11600
    ''' reaches only 11556, giving 27, and anything below 11556 gives 0.
    ''' </summary>
    Private Sub ApplyTariff1995()
        ZoneTableValue = 0
        If ERWERB >= 11556 Then ZoneTableValue = 27
        If ERWERB >= 11610 Then ZoneTableValue = 55
        If ERWERB >= 11664 Then ZoneTableValue = 82
        If ERWERB >= 11718 Then ZoneTableValue = 110
        If ERWERB >= 11772 Then ZoneTableValue = 137
        If ERWERB >= 11826 Then ZoneTableValue = 165
        If ERWERB >= 11880 Then ZoneTableValue = 190
        If ERWERB >= 11934 Then ZoneTableValue = 217
        If ERWERB >= 11988 Then ZoneTableValue = 245
        If ERWERB >= 12042 Then ZoneTableValue = 272
        If ERWERB >= 12096 Then ZoneTableValue = 300
        If ERWERB >= 12150 Then ZoneTableValue = 327
        If ERWERB >= 12204 Then ZoneTableValue = 355
        If ERWERB >= 12258 Then ZoneTableValue = 382
        If ERWERB >= 12312 Then ZoneTableValue = 410
        If ERWERB >= 12366 Then ZoneTableValue = 437
        If ERWERB >= 12420 Then ZoneTableValue = 465
        If ERWERB >= 12474 Then ZoneTableValue = 492
        If ERWERB >= 12528 Then ZoneTableValue = 520
        If ERWERB >= 12582 Then ZoneTableValue = 547
        If ERWERB >= 12636 Then ZoneTableValue = 575
        If ERWERB >= 12690 Then ZoneTableValue = 602
        If ERWERB >= 12744 Then ZoneTableValue = 630
        If ERWERB >= 12798 Then ZoneTableValue = 657
        If ERWERB >= 12852 Then ZoneTableValue = 685
        If ERWERB >= 12906 Then ZoneTableValue = 712
        If ERWERB >= 12960 Then ZoneTableValue = 740
        If ERWERB >= 13014 Then ZoneTableValue = 767
        If ERWERB >= 13068 Then ZoneTableValue = 795
        If ERWERB >= 13122 Then ZoneTableValue = 822
        If ERWERB >= 13176 Then ZoneTableValue = 850
        If ERWERB >= 13230 Then ZoneTableValue = 877
        If ERWERB >= 13284 Then ZoneTableValue = 905
        If ERWERB >= 13338 Then ZoneTableValue = 932
        If ERWERB >= 13392 Then ZoneTableValue = 962
        If ERWERB >= 13446 Then ZoneTableValue = 990
        If ERWERB >= 13500 Then ZoneTableValue = 1017
        If ERWERB >= 13554 Then ZoneTableValue = 1045
        If ERWERB >= 13608 Then ZoneTableValue = 1072
        If ERWERB >= 13662 Then ZoneTableValue = 1100
        If ERWERB >= 13716 Then ZoneTableValue = 1127
        If ERWERB >= 13770 Then ZoneTableValue = 1157
        If ERWERB >= 13824 Then ZoneTableValue = 1185
        If ERWERB >= 13878 Then ZoneTableValue = 1212
        If ERWERB >= 13932 Then ZoneTableValue = 1240
        If ERWERB >= 13986 Then ZoneTableValue = 1267
        If ERWERB >= 14040 Then ZoneTableValue = 1297
        If ERWERB >= 14094 Then ZoneTableValue = 1325
        If ERWERB >= 14148 Then ZoneTableValue = 1352
        If ERWERB >= 14202 Then ZoneTableValue = 1380
        If ERWERB >= 14256 Then ZoneTableValue = 1410
        If ERWERB >= 14310 Then ZoneTableValue = 1437
        If ERWERB >= 14364 Then ZoneTableValue = 1465
        If ERWERB >= 14418 Then ZoneTableValue = 1495
        If ERWERB >= 14472 Then ZoneTableValue = 1522
        If ERWERB >= 14526 Then ZoneTableValue = 1550
        If ERWERB >= 14580 Then ZoneTableValue = 1580
        If ERWERB >= 14634 Then ZoneTableValue = 1607
        If ERWERB >= 14688 Then ZoneTableValue = 1635
        If ERWERB >= 14742 Then ZoneTableValue = 1665
        If ERWERB >= 14796 Then ZoneTableValue = 1692
        If ERWERB >= 14850 Then ZoneTableValue = 1720
        If ERWERB >= 14904 Then ZoneTableValue = 1750
        If ERWERB >= 14958 Then ZoneTableValue = 1777
        If ERWERB >= 15012 Then ZoneTableValue = 1805
        If ERWERB >= 15066 Then ZoneTableValue = 1835
        If ERWERB >= 15120 Then ZoneTableValue = 1862
        ' From 15174 upward the result is 100000, as from 13608 in ApplyTariff1994.
        If ERWERB >= 15174 Then ZoneTableValue = 100000
    End Sub

    ''' <summary>
    ''' Writes one value per year from 1958 to 2016 into StartzvEK, indexed directly by the year, so
    ''' the array must accept index 2016; years outside that range are left untouched. It runs on
    ''' every activation, so the values are rewritten each time the form gains focus. Many
    ''' consecutive years share a value, for example 1958 to 1974 all get 1710.
    ''' </summary>
    Private Sub upTabellenstartwerte()

        StartzvEK(2016) = 8652
        StartzvEK(2015) = 8472
        StartzvEK(2014) = 8354
        StartzvEK(2013) = 8130
        StartzvEK(2012) = 8004
        StartzvEK(2011) = 8004
        StartzvEK(2010) = 8004
        StartzvEK(2009) = 7834
        StartzvEK(2008) = 7664
        StartzvEK(2007) = 7664
        StartzvEK(2006) = 7664
        StartzvEK(2005) = 7664
        StartzvEK(2004) = 7664
        StartzvEK(2003) = 7236
        StartzvEK(2002) = 7236
        StartzvEK(2001) = 14094
        StartzvEK(2000) = 13500
        StartzvEK(1999) = 13068
        StartzvEK(1998) = 12366
        StartzvEK(1997) = 12096
        StartzvEK(1996) = 12096
        StartzvEK(1995) = 5670
        StartzvEK(1994) = 5670
        StartzvEK(1993) = 5670
        StartzvEK(1992) = 5670
        StartzvEK(1991) = 5670
        StartzvEK(1990) = 5670
        StartzvEK(1989) = 4806
        StartzvEK(1988) = 4806
        StartzvEK(1987) = 4590
        StartzvEK(1986) = 4590
        StartzvEK(1985) = 4266
        StartzvEK(1984) = 4266
        StartzvEK(1983) = 4266
        StartzvEK(1982) = 4266
        StartzvEK(1981) = 4266
        StartzvEK(1980) = 3720
        StartzvEK(1979) = 3720
        StartzvEK(1978) = 3330
        StartzvEK(1977) = 3030
        StartzvEK(1976) = 3030
        StartzvEK(1975) = 3030
        StartzvEK(1974) = 1710
        StartzvEK(1973) = 1710
        StartzvEK(1972) = 1710
        StartzvEK(1971) = 1710
        StartzvEK(1970) = 1710
        StartzvEK(1969) = 1710
        StartzvEK(1968) = 1710
        StartzvEK(1967) = 1710
        StartzvEK(1966) = 1710
        StartzvEK(1965) = 1710
        StartzvEK(1964) = 1710
        StartzvEK(1963) = 1710
        StartzvEK(1962) = 1710
        StartzvEK(1961) = 1710
        StartzvEK(1960) = 1710
        StartzvEK(1959) = 1710
        StartzvEK(1958) = 1710

    End Sub

    Private Sub UpdateZoneTable()

    End Sub

    ''' <summary>
    ''' Asks for confirmation first and returns without change on No. Clearing the income and
    ''' setting the year can each raise change handlers that recalculate on their own, and the final
    ''' EStAusgabe call refreshes the output even if neither value changed.
    ''' </summary>
    Public Overrides Sub upZurücksetzen()
        Dim Antw As Object = MsgBox("Möchten Sie das Fenster wirklich in den Ausgangszustand zurückversetzen?", MsgBoxStyle.YesNo, Programmname)
        If Antw = vbNo Then Exit Sub
        itxtEinkommen.Text = ""
        sbJahr.Value = 2016
        lblStatus.Text = ""
        itxtEinkommen.Focus()
        EStAusgabe()
    End Sub

    ''' <summary>
    ''' Restores income and year from the XML file at PfadMerker. The XPath expressions //Bruttolohn
    ''' and //Jahr take the first matching element anywhere in the document, matching the layout
    ''' that upSpeichernXml writes. The year text is converted implicitly when assigned to
    ''' sbJahr.Value.
    ''' </summary>
    Public Overrides Sub upLesenXml()
        Dim d As String = PfadMerker

        Dim doc As New System.Xml.XmlDocument()
        Try
            doc.Load(d)

            itxtEinkommen.Text = doc.SelectSingleNode("//Bruttolohn").InnerText
            sbJahr.Value = doc.SelectSingleNode("//Jahr").InnerText

        Catch ex As System.IO.DirectoryNotFoundException
            ' Creates the missing folder so a later save can write the file; the year falls back
            ' to 2016 and the income keeps its current text.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(d))
            sbJahr.Value = 2016
        Catch ex As System.IO.FileNotFoundException
            sbJahr.Value = 2016
        Catch ex As Exception
            ' Catches every other failure, including a missing Bruttolohn or Jahr element
            ' (SelectSingleNode returns Nothing) or a year value that cannot be assigned. If
            ' Bruttolohn was already read, that text stays while the year resets to 2016.
            sbJahr.Value = 2016
        End Try
    End Sub

    ''' <summary>
    ''' Saves in two stages. The Try block creates or overwrites the file with only an empty root
    ''' element named ProgrammnameSpeichern. The Finally block reloads that file, appends a
    ''' frmEinkommensteuertarife element holding Bruttolohn and Jahr, and saves again. Because the
    ''' file is rewritten from scratch first, entries saved earlier are not kept.
    ''' </summary>
    Public Overrides Sub upSpeichernXml()
        Dim d As String = PfadMerker

        Try
            Dim Writer As New System.IO.StreamWriter(d)
            Dim xml As New System.Xml.XmlTextWriter(Writer)

            xml.WriteStartDocument()
            xml.WriteStartElement(ProgrammnameSpeichern)

            xml.WriteEndElement()
            xml.WriteEndDocument()

            ' Closing the XmlTextWriter also closes the underlying StreamWriter, which flushes the
            ' file so that the Finally block can load it.
            xml.Close()

        Catch ex As System.IO.DirectoryNotFoundException
            ' When the target folder does not exist, it is created here and the same empty
            ' document is written again.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(d))
            Dim Writer As System.IO.StreamWriter
            Dim xml As System.Xml.XmlTextWriter

            Writer = New System.IO.StreamWriter(d)
            xml = New System.Xml.XmlTextWriter(Writer)

            xml.WriteStartDocument()
            xml.WriteStartElement(ProgrammnameSpeichern)

            xml.WriteEndElement()
            xml.WriteEndDocument()

            xml.Close()
        Finally
            ' Runs after either path and depends on the root element written above, since
            ' DocumentElement is where the new entry is attached.
            Dim doc As New Xml.XmlDocument()
            doc.Load(d)
            Dim person As Xml.XmlElement = doc.CreateElement("frmEinkommensteuertarife")

            With person
                Dim Bruttolohn As Xml.XmlElement = doc.CreateElement("Bruttolohn")
                Bruttolohn.InnerText = itxtEinkommen.Text
                person.AppendChild(Bruttolohn)

                Dim Jahr As Xml.XmlElement = doc.CreateElement("Jahr")
                ' The numeric year is stored as text through implicit conversion.
                Jahr.InnerText = sbJahr.Value
                person.AppendChild(Jahr)

            End With
            doc.DocumentElement.AppendChild(person)
            doc.Save(d)

        End Try
    End Sub

    ''' <summary>
    ''' Refills StartzvEK and recalculates each time the form becomes active, including when it is
    ''' refocused.
    ''' </summary>
    Private Sub frmEinkommensteuervor96_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        upTabellenstartwerte()
        EStAusgabe()
    End Sub

    Private Sub frmEinkommensteuervor96_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+Space starts a reset, which still asks for confirmation; in VB the = comparison
        ' binds before And, so this tests Alt together with the Space key.
        If e.Alt And e.KeyCode = Keys.Space Then upZurücksetzen()
    End Sub

    Private Sub frmEinkommensteuervor96_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' A plain space clears the income and moves focus to it; clearing raises TextChanged,
        ' which also recalculates.
        If e.KeyChar = " " Then
            itxtEinkommen.Text = ""
            itxtEinkommen.Focus()
        End If

        ' Every key press, not only space, triggers a recalculation.
        EStAusgabe()
    End Sub

    Private Sub frmEinkommsteuervor96_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clMain.Menü(Me)
        Me.Text = "Einkommensteuertarife 1958 bis " & 2016 & " - " & Programmname & " - " & Verlagsname
        ' Output is computed once before the year range is set; setting the year below triggers
        ' another calculation through sbJahr_ValueChanged.
        EStAusgabe()
        ' Both maxima are raised before the value is assigned, so that 2016 lies inside both
        ' controls' ranges.
        sbJahr.Maximum = 2016
        slJahr.Maximum = 2016
        sbJahr.Value = 2016


    End Sub

    ''' <summary>
    ''' Mirrors the year onto the slider, then recalculates; together with slJahr_Scroll this keeps
    ''' both year controls equal.
    ''' </summary>
    Private Sub sbJahr_ValueChanged(sender As Object, e As EventArgs) Handles sbJahr.ValueChanged
        slJahr.Value = sbJahr.Value
        EStAusgabe()
    End Sub

    Private Sub slJahr_Scroll(sender As Object, e As EventArgs) Handles slJahr.Scroll
        ' Assigning sbJahr.Value raises sbJahr_ValueChanged when the value differs, which
        ' recalculates too, so EStAusgabe can run twice per scroll step.
        sbJahr.Value = slJahr.Value
        EStAusgabe()
    End Sub

    ''' <summary>
    ''' Recalculates for the changed option and returns the cursor to the income field so typing can
    ''' continue.
    ''' </summary>
    Private Sub rbGrund_CheckedChanged(sender As Object, e As EventArgs)
        EStAusgabe()
        itxtEinkommen.Focus()
    End Sub

    ''' <summary>
    ''' Does the same as rbGrund_CheckedChanged, for the other option.
    ''' </summary>
    Private Sub rbSplitting_CheckedChanged(sender As Object, e As EventArgs)
        EStAusgabe()
        itxtEinkommen.Focus()
    End Sub

    ''' <summary>
    ''' Recalculates on each edit of the income, including edits made from code such as in
    ''' upZurücksetzen and upLesenXml.
    ''' </summary>
    Private Sub itxtEinkommen_TextChanged(sender As Object, e As EventArgs) Handles itxtEinkommen.TextChanged
        EStAusgabe()
    End Sub

    ''' <summary>
    ''' Only returns focus to the income field; the selection itself is not read here.
    ''' </summary>
    Private Sub cbSchrittgröße_SelectedIndexChanged(sender As Object, e As EventArgs)
        itxtEinkommen.Focus()
    End Sub

End Class
