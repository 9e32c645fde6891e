' Persists the wage-tax form's inputs as XML in two forms: a full snapshot of every input, written
' to the path held in PfadMerker, and a small defaults file under clMain.root holding the
' church-tax rate and the federal state, which is also read back here. Both save routines follow
' the same two-phase order. First they write an empty document whose root element is named by
' clMain.ProgrammnameSpeichern and close its writer. Then the Finally block reloads that file,
' appends one frmLohnsteuer element holding the values and saves it over the same path.
Imports System.Xml

Partial Public Class frmLohnsteuer
    Inherits KompaktRechner.Standartformular

    Public Overrides Sub upSpeichernXml()
        Dim xmlSchreiber As System.IO.StreamWriter
        Dim xmlWriter As System.Xml.XmlTextWriter
        Dim Pfad As String
        Pfad = PfadMerker
        ' A Return inside Try or Catch does not skip Finally, so the value-writing phase runs
        ' after either path. Any exception other than DirectoryNotFoundException also still runs
        ' Finally before it propagates.
        Try
            ' Opening a StreamWriter on the path replaces any earlier file, so a successful save
            ' leaves exactly one frmLohnsteuer element rather than accumulating old snapshots.
            xmlSchreiber = New System.IO.StreamWriter(Pfad)
            xmlWriter = New XmlTextWriter(xmlSchreiber)

            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()

            ' Closing the XmlTextWriter also closes the underlying StreamWriter, which releases
            ' the file so that XmlDocument.Load in Finally can open it.
            xmlWriter.Close()
            Return
        Catch ex As System.IO.DirectoryNotFoundException
            ' Creates the missing folder and repeats the skeleton write; an error here still runs
            ' Finally and then propagates.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Pfad))
            xmlSchreiber = New System.IO.StreamWriter(Pfad)
            xmlWriter = New XmlTextWriter(xmlSchreiber)

            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()

            xmlWriter.Close()
            Return
        Finally
            Dim xmlDat As New XmlDocument()
            ' This step depends on the skeleton written above, because its root element is where
            ' myNode is attached.
            xmlDat.Load(Pfad)

            Dim myNode As XmlElement
            myNode = xmlDat.CreateElement("frmLohnsteuer")

            With myNode
                Dim nodeJahr As XmlElement
                nodeJahr = xmlDat.CreateElement("Jahr")
                nodeJahr.InnerText = sbJahr.Value
                myNode.AppendChild(nodeJahr)

                Dim nodeKinderzahl As XmlElement
                nodeKinderzahl = xmlDat.CreateElement("KinderZahl")
                nodeKinderzahl.InnerText = sbKinder.Value
                myNode.AppendChild(nodeKinderzahl)

                Dim nodeZeitraum As XmlElement
                nodeZeitraum = xmlDat.CreateElement("Zeitraum")
                nodeZeitraum.InnerText = cbZeitraum.SelectedItem
                myNode.AppendChild(nodeZeitraum)

                Dim nodeBrutto As XmlElement
                nodeBrutto = xmlDat.CreateElement("Bruttolohn")
                nodeBrutto.InnerText = itxtBrutto.Text
                myNode.AppendChild(nodeBrutto)

                Dim nodeTabelle As XmlElement
                nodeTabelle = xmlDat.CreateElement("Tabelle")
                ' Later lines override earlier ones. For example, rbBesondere checked together
                ' with chkVorsorge first yields "Besondere", then "Günstigerprüfung". With neither
                ' radio button checked, the element stays empty.
                If rbAllgemeine.Checked Then nodeTabelle.InnerText = "Allgemeine"
                If rbBesondere.Checked Then nodeTabelle.InnerText = "Besondere"
                If rbBesondere.Checked And chkVorsorge.Checked Then nodeTabelle.InnerText = "Günstigerprüfung"
                myNode.AppendChild(nodeTabelle)

                Dim nodeStKl As XmlElement
                nodeStKl = xmlDat.CreateElement("Steuerklasse")
                nodeStKl.InnerText = Convert.ToString(cbStKl.SelectedItem)
                myNode.AppendChild(nodeStKl)

                Dim nodeKirchensteuer As XmlElement
                nodeKirchensteuer = xmlDat.CreateElement("Kirchensteuer")
                If chkKiSt.Checked Then
                    nodeKirchensteuer.InnerText = "Ja"
                Else
                    nodeKirchensteuer.InnerText = "Nein"
                End If
                myNode.AppendChild(nodeKirchensteuer)

                Dim nodeKirchensteuersatz As XmlElement
                nodeKirchensteuersatz = xmlDat.CreateElement("Kirchensteuersatz")
                ' Any state other than rbKiSt8 checked, including neither button checked, is
                ' recorded as rbKiSt9's caption.
                If rbKiSt8.Checked Then
                    nodeKirchensteuersatz.InnerText = rbKiSt8.Text
                Else
                    nodeKirchensteuersatz.InnerText = rbKiSt9.Text
                End If
                myNode.AppendChild(nodeKirchensteuersatz)

                Dim nodeSolZ As XmlElement
                nodeSolZ = xmlDat.CreateElement("Solidaritätszuschlag")
                If chkSolZ.Checked Then
                    nodeSolZ.InnerText = "Ja"
                Else
                    nodeSolZ.InnerText = "Nein"
                End If
                myNode.AppendChild(nodeSolZ)

                Dim nodeBundesland As XmlElement
                nodeBundesland = xmlDat.CreateElement("Bundesland")
                nodeBundesland.InnerText = Convert.ToString(cbBundesländer.SelectedItem)
                myNode.AppendChild(nodeBundesland)

                Dim nodeRentenversicherung As XmlElement
                nodeRentenversicherung = xmlDat.CreateElement("Rentenversicherung")
                ' As with the church-tax rate, anything other than the statutory option is stored
                ' as rbRVPrivat's caption.
                If rbRVGesetzlich.Checked Then
                    nodeRentenversicherung.InnerText = rbRVGesetzlich.Text
                Else
                    nodeRentenversicherung.InnerText = rbRVPrivat.Text
                End If
                myNode.AppendChild(nodeRentenversicherung)

                Dim nodeKV As XmlElement
                nodeKV = xmlDat.CreateElement("Krankenversicherung")
                nodeKV.InnerText = Convert.ToString(cbKrankenversicherung.SelectedItem)
                myNode.AppendChild(nodeKV)

                Dim nodeKVZusatz As XmlElement
                nodeKVZusatz = xmlDat.CreateElement("KV-Zusatzbeitrag")
                nodeKVZusatz.InnerText = itxtKVZ.Text
                myNode.AppendChild(nodeKVZusatz)

                Dim nodeBeitraege As XmlElement
                nodeBeitraege = xmlDat.CreateElement("BeiträgeKrankenversicherung")
                nodeBeitraege.InnerText = itxtKV.Text
                myNode.AppendChild(nodeBeitraege)

                Dim nodePV As XmlElement
                nodePV = xmlDat.CreateElement("ZuschlagPflegeversicherung")
                If chkPvZuschlag.Checked Then
                    nodePV.InnerText = "Ja"
                Else
                    nodePV.InnerText = "Nein"
                End If
                myNode.AppendChild(nodePV)

                Dim nodeFaktor As XmlElement
                nodeFaktor = xmlDat.CreateElement("Faktor")
                nodeFaktor.InnerText = txtFaktor.Text
                myNode.AppendChild(nodeFaktor)

                Dim nodeDezember As XmlElement
                nodeDezember = xmlDat.CreateElement("Dezember")
                ' Assigning the Boolean to a string yields "True" or "False", unlike the
                ' "Ja"/"Nein" written for the other check boxes.
                nodeDezember.InnerText = chkDezember.Checked
                myNode.AppendChild(nodeDezember)
            End With

            ' The snapshot becomes the last child of the root element, and Save then rewrites the
            ' whole file.
            xmlDat.DocumentElement.AppendChild(myNode)
            xmlDat.Save(Pfad)
        End Try
    End Sub

    Public Overrides Sub uplesenxmlStandard()
        ' This is the same file that upSpeichernxmlStandard writes, so the two methods must agree
        ' on the element names Kirchensteuersatz and Bundesland.
        Dim Pfad As String = clMain.root & "\EinstellungenLSt.xml"
        Dim xmlDat As New XmlDocument()
        Try
            xmlDat.Load(Pfad)

            ' The "//" query matches the first element of that name anywhere in the document. A
            ' value matching neither caption leaves both radio buttons as they were. A missing
            ' element makes SelectSingleNode return Nothing, the InnerText access then throws, and
            ' the general Catch below selects the first state.
            If xmlDat.SelectSingleNode("//Kirchensteuersatz").InnerText = rbKiSt8.Text Then rbKiSt8.Checked = True
            If xmlDat.SelectSingleNode("//Kirchensteuersatz").InnerText = rbKiSt9.Text Then rbKiSt9.Checked = True
            cbBundesländer.SelectedItem = xmlDat.SelectSingleNode("//Bundesland").InnerText

        Catch ex As System.IO.DirectoryNotFoundException
            ' Creating the root folder here lets a later upSpeichernxmlStandard write the file
            ' without failing.
            System.IO.Directory.CreateDirectory(clMain.root)
            cbBundesländer.SelectedIndex = 0
        Catch ex As IO.FileNotFoundException
            ' es ist ok das die Datei zunächst nicht gefunden wird.
            cbBundesländer.SelectedIndex = 0
        Catch ex As Exception
            ' Covers malformed XML and missing elements, so a broken defaults file falls back to
            ' the first state instead of stopping the form.
            cbBundesländer.SelectedIndex = 0
        End Try

        ' These three defaults are applied after every outcome above and are never taken from the
        ' file.
        cbStKl.SelectedItem = "I"
        cbZeitraum.SelectedItem = "Monat"
        cbKrankenversicherung.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Stores only the two values that uplesenxmlStandard reads back, using the same
    ''' skeleton-then-Finally sequence as upSpeichernXml.
    ''' </summary>
    Public Overrides Sub upSpeichernxmlStandard()
        Dim Pfad As String = clMain.root & "\EinstellungenLSt.xml"
        Dim xmlSchreiber As System.IO.StreamWriter
        Dim xmlWriter As System.Xml.XmlTextWriter
        Try
            xmlSchreiber = New System.IO.StreamWriter(Pfad)
            xmlWriter = New XmlTextWriter(xmlSchreiber)
            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()
            xmlWriter.Close()
            Return
        Catch ex As IO.DirectoryNotFoundException
            ' Only the root folder is created here, because the defaults path is always
            ' clMain.root plus a fixed file name.
            System.IO.Directory.CreateDirectory(clMain.root)
            xmlSchreiber = New System.IO.StreamWriter(Pfad)
            xmlWriter = New XmlTextWriter(xmlSchreiber)

            xmlWriter.WriteStartDocument()
            xmlWriter.WriteStartElement(clMain.ProgrammnameSpeichern)
            xmlWriter.WriteEndElement()

            xmlWriter.WriteEndDocument()

            xmlWriter.Close()
            Return
        Finally

            Dim xmlDat As New XmlDocument()
            xmlDat.Load(Pfad)

            Dim myNode As XmlElement
            myNode = xmlDat.CreateElement("frmLohnsteuer")

            With myNode
                Dim nodeKirchensteuersatz As XmlElement
                nodeKirchensteuersatz = xmlDat.CreateElement("Kirchensteuersatz")
                ' Two separate checks are used, so if neither radio button is checked the element
                ' is saved with empty text.
                If rbKiSt8.Checked Then nodeKirchensteuersatz.InnerText = rbKiSt8.Text
                If rbKiSt9.Checked Then nodeKirchensteuersatz.InnerText = rbKiSt9.Text
                myNode.AppendChild(nodeKirchensteuersatz)

                Dim nodeBundesland As XmlElement
                nodeBundesland = xmlDat.CreateElement("Bundesland")
                nodeBundesland.InnerText = Convert.ToString(cbBundesländer.SelectedItem)
                myNode.AppendChild(nodeBundesland)
            End With

            ' Appending under the document element and saving over Pfad completes the defaults
            ' file that the next uplesenxmlStandard call loads.
            xmlDat.DocumentElement.AppendChild(myNode)
            xmlDat.Save(Pfad)
        End Try
    End Sub

End Class
