<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs the start-up steps that clMain.Main runs after the licence check, once.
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
End Module
