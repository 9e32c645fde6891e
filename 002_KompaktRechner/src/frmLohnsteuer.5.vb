' Every input on the form is wired to the same routine, LStAusgabe, so any change to state,
' pension scheme, health insurance, surcharge, church tax rate, factor or checkbox triggers it
' again right away. The Handles clauses do all the wiring, so no separate subscription code is
' needed. txtFaktor alone also filters keystrokes before its text changes.
#Region " Imports "
Imports System.Math
#End Region

Partial Public Class frmLohnsteuer
    Inherits Standartformular

#Region " Konstanten Deklaration "

#End Region

#Region " Variablen Deklaration "

#End Region

#Region " Enumerationen Deklaration "

#End Region

#Region " Properties "

#End Region

#Region " Konstruktor "

#End Region

#Region " Destruktor "

#End Region

#Region " Methoden "

#End Region

#Region " Ereignisse "
    ''' <summary>
    ''' Selecting an item in the combo box raises this event, and so can setting SelectedIndex from
    ''' code.
    ''' </summary>
    Private Sub cbBundesländer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBundesländer.SelectedIndexChanged
        LStAusgabe()
    End Sub

    ''' <summary>
    ''' A radio button raises CheckedChanged both when it is checked and when it is unchecked, so
    ''' switching between the two pension options calls LStAusgabe twice, once from each handler.
    ''' </summary>
    Private Sub rbRVGesetzlich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRVGesetzlich.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub rbRVPrivat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRVPrivat.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub cbKrankenversicherung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKrankenversicherung.SelectedIndexChanged
        LStAusgabe()
    End Sub

    Private Sub itxtKV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKV.TextChanged
        LStAusgabe()
    End Sub

    Private Sub chkPvZuschlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPvZuschlag.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub rbKiSt8_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKiSt8.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub rbKiSt9_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKiSt9.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub txtFaktor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFaktor.KeyPress
        ' Every key is rejected first and then allowed again only if it passes the test below.
        e.Handled = True

        ' Char.IsNumber accepts Unicode digits as well as 0 to 9, and Chr(8) is backspace, which
        ' stays allowed so entries can be corrected.
        If Char.IsNumber(e.KeyChar) Or e.KeyChar = Chr(8) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' This runs after each accepted keystroke, so LStAusgabe also sees an empty box after the last
    ''' digit is deleted.
    ''' </summary>
    Private Sub txtFaktor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFaktor.TextChanged
        LStAusgabe()
    End Sub

    Private Sub rbBesondere_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBesondere.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub rbAllgemeine_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAllgemeine.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub chkVorsorge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVorsorge.CheckedChanged
        LStAusgabe()
    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to chkDezember, whatever the method itself is called.
    ''' </summary>
    Private Sub chkZufluss_im_Dezember_2011_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDezember.CheckedChanged
        LStAusgabe()
    End Sub

    Private Sub itxtKVZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itxtKVZ.TextChanged
        LStAusgabe()
    End Sub
#End Region

End Class
