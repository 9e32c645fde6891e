' Lets the user pick a health insurance fund from a data file and hands its rate to the calling
' form. Names and rates are loaded in the same order, so a combo index picks the matching rate.
Imports System.IO

Public Class frmKassewählen

    Dim Krankenkasse As String
    Dim Beitrag(200) As Double
    Dim changed As Boolean = False

    Private Sub frmKassewählen_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Krankenkassenbeitragssätze - " & Programmname & " - " & Verlagsname

        cbKasse.Items.Clear()
        upEinlesen()

    End Sub

    Private Sub upEinlesen()

        Dim i As Integer = 0
        Dim FileName As String = root2 & "/Krankenkassen.dat"
        Using objReader As New System.IO.StreamReader(FileName)

            ' The first line of the file only fills the status label; the lines after it come in
            ' pairs of fund name, then rate.
            lblStand.Text = objReader.ReadLine

            Do
                Krankenkasse = objReader.ReadLine
                cbKasse.Items.Add(Krankenkasse)
                Beitrag(i) = objReader.ReadLine
                If objReader.EndOfStream Then Exit Do
                i = i + 1
            Loop
        End Using

    End Sub


    Private Sub cmdSpeichern_Click(sender As System.Object, e As System.EventArgs) Handles cmdSpeichern.Click

        Me.Close()

        If changed Then
            ' The third fund in the list takes Beitrag(2), because both were filled in step.
            KVSatzKasse = Beitrag(cbKasse.SelectedIndex)

            ' absender decides which open form receives the rate through upKasse.
            If absender = "Nettolohn" Then
                frmNettolohn.Activate()
                frmNettolohn.upKasse()
            End If

            If absender = "Gratifikation" Then
                frmGratifikation0809.Activate()
                frmGratifikation0809.upKasse()
            End If

            changed = False

        End If
    End Sub

    Private Sub cmdAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles cmdAbbrechen.Click

        Me.Close()
        changed = False

    End Sub

    ''' <summary>
    ''' Any change of selection marks the choice to be taken over on save.
    ''' </summary>
    Private Sub cbKasse_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbKasse.SelectedIndexChanged
        changed = True
    End Sub
End Class
