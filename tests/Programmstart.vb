Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: the start-up steps that clMain.Main runs after the licence check, the program's
''' default form instances, and the steps that follow a file dialog's OK.
''' </summary>
Friend Module Programmstart
    Private gestartet As Boolean

    ''' <summary>The program's default form instances (My.Forms), as its windows reach each other.</summary>
    Friend ReadOnly Property Forms As KompaktRechner.My.MyProject.MyForms
        Get
            Return KompaktRechner.My.MyProject.Forms
        End Get
    End Property

    Friend Sub Starten()
        If gestartet Then Return
        gestartet = True
        clPfändung.ParameterPfändung()
        clMain.Parameter()
        clMain.ParameterSV()
        clMain.upPAP2006_TABBelegungen()
    End Sub

    ''' <summary>Speichern as after the save dialog's OK for the given file.</summary>
    Friend Sub Speichern(fenster As Standartformular, datei As String)
        fenster.dSpeichern.FileName = datei
        Dialogende(fenster, "dSpeichern_FileOk")
    End Sub

    ''' <summary>Öffnen as after the open dialog's OK for the given file.</summary>
    Friend Sub Oeffnen(fenster As Standartformular, datei As String)
        fenster.dÖffnen.FileName = datei
        Dialogende(fenster, "dÖffnen_FileOk")
    End Sub

    Private Sub Dialogende(fenster As Standartformular, handler As String)
        GetType(Standartformular).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(fenster, {fenster, New System.ComponentModel.CancelEventArgs()})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types into a text box as a key press does: KeyPress first (the control's and the window's
    ''' handlers), then the character goes in at the caret unless a handler set Handled.
    ''' </summary>
    Friend Sub Tippen(box As TextBox, text As String)
        For Each zeichen In text
            Dim e As New KeyPressEventArgs(zeichen)
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
            If Not e.Handled Then box.SelectedText = zeichen
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a Private Shared routine of clMain that Main calls, such as upLesenXml.</summary>
    Friend Sub Startroutine(name As String)
        GetType(clMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub
End Module
