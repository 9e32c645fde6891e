''' <summary>
''' Title window that clMain.Main shows modally after the start window. It shows the program and
''' publisher name and closes itself after a few seconds, or at a click or key press.
''' </summary>
Public Class frmTitelbild
    Inherits Form

    Private WithEvents Label1 As New Label
    Private WithEvents Timer1 As New Timer

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        KeyPreview = True
        Size = New Size(400, 150)
        Label1.Dock = DockStyle.Fill
        Label1.TextAlign = ContentAlignment.MiddleCenter
        Label1.UseMnemonic = False
        Label1.Font = New Font("Microsoft Sans Serif", 14.0!, FontStyle.Bold)
        Label1.Text = Programmname & vbCrLf & Verlagsname
        Controls.Add(Label1)
        Timer1.Interval = 3000
    End Sub

    Private Sub frmTitelbild_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer1.Start()
    End Sub

    Private Sub Schliessen(sender As Object, e As EventArgs) Handles Timer1.Tick, Label1.Click, Me.Click, Me.KeyDown
        Timer1.Stop()
        Close()
    End Sub
End Class
