' Reruns NettoAusgabe whenever the rbMaxjahr option or the itxtKVZ text changes, so the result
' follows each edit.
Partial Public Class frmGratifikation
    Inherits Standartformular

    Private starter As Boolean = True

    Public Sub New()
        ' InitializeComponent creates the controls that the Handles clauses below attach to.
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Ereignisse"


    Private Sub rbMaxjahr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMaxjahr.CheckedChanged
        NettoAusgabe()
    End Sub

    ''' <summary>
    ''' Lacking a Handles clause, this and the next two handlers run only when attached through
    ''' AddHandler.
    ''' </summary>
    Private Sub rbHj1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NettoAusgabe()
    End Sub


    Private Sub rbHj2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NettoAusgabe()
    End Sub

    Private Sub chkZuflussImDezember2011_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NettoAusgabe()
    End Sub


    Private Sub itxtKVZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKVZ.TextChanged
        NettoAusgabe()
    End Sub

#End Region

End Class
