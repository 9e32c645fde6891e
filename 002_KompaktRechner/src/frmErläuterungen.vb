''' <summary>
''' Shows the program's HTML help pages, which sit in the Hilfe folder under the application's start
''' directory, in an embedded browser and fits the menu to the form that opened the window. The
''' caller names itself through the shared clMain.absender string. Load uses that name to choose
''' which module entry is visible and to remember the module's help subfolder in folder. Activated
''' then opens that subfolder's index page and clears absender. Menu clicks send relative paths
''' through NeueSeite, and all but Übersicht also clear absender, so a later activation leaves the
''' current page alone.
''' </summary>
Public Class frmErläuterungen

    ''' <summary>
    ''' Help subfolder of the module that last opened the window, for example "est" or "lkw". Load
    ''' and Activated set it from the sender name, and only mnuÜbersicht_Click reads it. Neither
    ''' handler assigns it when the sender is "Main" or matches no module, so it keeps any earlier
    ''' value.
    ''' </summary>
    Private folder As String

    Private Sub FensterSchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FensterSchließenToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Navigates the browser by assigning a Uri built from the start directory, the fixed "/Hilfe/"
    ''' segment and X. For X = "est/index.htm" the target is &lt;start
    ''' directory&gt;/Hilfe/est/index.htm. Each caller here passes a path relative to Hilfe with
    ''' forward slashes and no leading slash.
    ''' </summary>
    Private Sub NeueSeite(ByVal X As String)
        WebBrowser1.Url = New Uri(Application.StartupPath + "/Hilfe/" + X)
    End Sub

    ''' <summary>
    ''' Runs on every activation, and the first time only after Load. When a sender name is pending,
    ''' it hides all thirteen module entries and shows the matching one again. It then opens that
    ''' module's index page and records its folder. The Gratifikation and Nettolohn branches each
    ''' accept two sender names, the second ending in "ab2010". With an empty absender only the
    ''' caption is reset, so switching back to this window keeps both the menu and the page.
    ''' </summary>
    Private Sub frmErläuterungen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.Text = "Programmerläuterungen - " & clMain.Programmname & " - " & clMain.Verlagsname
        ' mnuAllgemein is not in this list, so once Load has shown it, it stays visible.
        If clMain.absender <> "" Then
            mnuEinkommensteuer.Visible = False
            mnuEStvor96.Visible = False
            mnuFamilienleistungsausgleich.Visible = False
            mnuGratifikation.Visible = False
            mnuLStKlassenwahl.Visible = False
            mnuLohnsteuer.Visible = False
            mnuPfändung.Visible = False
            mnuNettolohn.Visible = False
            mnuVFB.Visible = False
            mnuFristen.Visible = False
            mnuLohn.Visible = False
            mnuGeld.Visible = False
            mnuHauptmenü.Visible = False
        End If

        ' The "Main" sender opens the general index page but leaves folder as it was, so Übersicht
        ' does not lead back to this page.
        If clMain.absender = "Main" Then
            NeueSeite("index.htm")
        End If

        If clMain.absender = "frmEinkommensteuer" Then
            mnuEinkommensteuer.Visible = True
            NeueSeite("est/index.htm")
            folder = "est"
        End If

        If clMain.absender = "frmEinkommensteuervor96" Then
            mnuEStvor96.Visible = True
            NeueSeite("tar/index.htm")
            folder = "tar"
        End If

        If clMain.absender = "frmFamilienleistungsausgleich" Then
            mnuFamilienleistungsausgleich.Visible = True
            NeueSeite("fam/index.htm")
            folder = "fam"
        End If

        If clMain.absender = "frmGratifikation" _
            Or clMain.absender = "frmGratifikationab2010" Then
            mnuGratifikation.Visible = True
            NeueSeite("gra/index.htm")
            folder = "gra"
        End If

        If clMain.absender = "frmLohnsteuer" Then
            mnuLohnsteuer.Visible = True
            NeueSeite("lst/index.htm")
            folder = "lst"
        End If

        If clMain.absender = "frmLStKlassenwahl" Then
            mnuLStKlassenwahl.Visible = True
            NeueSeite("lkw/index.htm")
            folder = "lkw"
        End If

        If clMain.absender = "frmNettolohn" _
            Or clMain.absender = "frmNettolohnab2010" Then
            mnuNettolohn.Visible = True
            NeueSeite("nto/index.htm")
            folder = "nto"
        End If

        If clMain.absender = "frmPfändung" Then
            mnuPfändung.Visible = True
            NeueSeite("lpf/index.htm")
            folder = "lpf"
        End If

        If clMain.absender = "frmVersorgungsfreibetrag" Then
            mnuVFB.Visible = True
            NeueSeite("vfb/index.htm")
            folder = "vfb"
        End If

        If clMain.absender = "frmMutterschaftsfristen" Then
            mnuFristen.Visible = True
            NeueSeite("muf/index.htm")
            folder = "muf"
        End If

        If clMain.absender = "frmMutterschaftslohn" Then
            mnuLohn.Visible = True
            NeueSeite("mul/index.htm")
            folder = "mul"
        End If

        If clMain.absender = "frmMutterschaftsgeld" Then
            mnuGeld.Visible = True
            NeueSeite("mug/index.htm")
            folder = "mug"
        End If

        If clMain.absender = "frmHauptmenü" Then
            mnuHauptmenü.Visible = True
            NeueSeite("desk/index.htm")
            folder = "desk"
        End If
        ' Cleared so that a later activation matches no sender and keeps the page the user has
        ' navigated to. The module entries shown before then stay visible.
        clMain.absender = ""
    End Sub

    ''' <summary>
    ''' Runs once per form instance before the first Activated and prepares only the menu: the
    ''' caption, the tariff entry text, entry visibility and folder. It reads absender without
    ''' clearing it, so the Activated that follows still sees the same sender and opens the matching
    ''' page.
    ''' </summary>
    Private Sub frmErläuterungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clMain.Menü(Me)
        Me.Text = "Programmerläuterungen - " & clMain.Programmname & " - " & clMain.Verlagsname
        ' Concatenating the Integer converts it to text, which gives "Einkommensteuertarife 1958
        ' bis 2016".
        mnuEStvor96.Text = "Einkommensteuertarife 1958 bis " & 2016

        ' The three maternity entries mnuFristen, mnuLohn and mnuGeld are not hidden here.
        ' Activated hides them whenever a sender name is pending.
        mnuEinkommensteuer.Visible = False
        mnuEStvor96.Visible = False
        mnuFamilienleistungsausgleich.Visible = False
        mnuGratifikation.Visible = False
        mnuLStKlassenwahl.Visible = False
        mnuLohnsteuer.Visible = False
        mnuPfändung.Visible = False
        mnuNettolohn.Visible = False
        mnuVFB.Visible = False
        mnuHauptmenü.Visible = False

        ' Only the "Main" sender shows the general introduction entry. The branches below mirror
        ' those in Activated but open no page, because Activated does that right after.
        If clMain.absender = "Main" Then
            mnuAllgemein.Visible = True
        End If

        If clMain.absender = "frmEinkommensteuer" Then
            mnuEinkommensteuer.Visible = True
            folder = "est"
        End If

        If clMain.absender = "frmEinkommensteuervor96" Then
            mnuEStvor96.Visible = True
            folder = "tar"
        End If

        If clMain.absender = "frmFamilienleistungsausgleich" Then
            mnuFamilienleistungsausgleich.Visible = True
            folder = "fam"
        End If

        If clMain.absender = "frmGratifikation" _
            Or clMain.absender = "frmGratifikationab2010" Then
            mnuGratifikation.Visible = True
            folder = "gra"
        End If

        If clMain.absender = "frmLohnsteuer" Then
            mnuLohnsteuer.Visible = True
            folder = "lst"
        End If

        If clMain.absender = "frmLStKlassenwahl" Then
            mnuLStKlassenwahl.Visible = True
            folder = "lkw"
        End If

        If clMain.absender = "frmNettolohn" _
            Or clMain.absender = "frmNettolohnab2010" Then
            mnuNettolohn.Visible = True
            folder = "nto"
        End If

        If clMain.absender = "frmPfändung" Then
            mnuPfändung.Visible = True
            folder = "lpf"
        End If

        If clMain.absender = "frmVersorgungsfreibetrag" Then
            mnuVFB.Visible = True
            folder = "vfb"
        End If

        If clMain.absender = "frmMutterschaftsfristen" Then
            mnuFristen.Visible = True
            folder = "muf"
        End If

        If clMain.absender = "frmMutterschaftslohn" Then
            mnuLohn.Visible = True
            folder = "mul"
        End If

        If clMain.absender = "frmMutterschaftsgeld" Then
            mnuGeld.Visible = True
            folder = "mug"
        End If

        If clMain.absender = "frmHauptmenü" Then
            mnuHauptmenü.Visible = True
            folder = "desk"
        End If
    End Sub

    ''' <summary>
    ''' Each module entry opens that module's operating page, bedienung.htm, and clears absender, so
    ''' the next activation does not jump back to the module index.
    ''' </summary>
    Private Sub mnuEStTarife_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEStvor96.Click
        NeueSeite("tar/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuEinkommensteuer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinkommensteuer.Click
        NeueSeite("est/bedienung.htm")
        clMain.absender = ""

    End Sub

    Private Sub mnuFamilienleistungsausgleich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFamilienleistungsausgleich.Click
        NeueSeite("fam/bedienung.htm")
        clMain.absender = ""

    End Sub

    Private Sub mnuLStKlassenwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLStKlassenwahl.Click
        NeueSeite("lkw/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuLohnsteuer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLohnsteuer.Click
        NeueSeite("lst/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuPfändung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPfändung.Click
        NeueSeite("lpf/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuNettolohn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNettolohn.Click
        NeueSeite("nto/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuVFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVFB.Click
        NeueSeite("vfb/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuGratifikation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGratifikation.Click
        NeueSeite("gra/bedienung.htm")
        clMain.absender = ""
    End Sub

    ''' <summary>
    ''' The general entries use the shared common folder instead of a module folder, so they work
    ''' the same whichever form opened the window.
    ''' </summary>
    Private Sub mnuAllgemein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllgemein.Click
        NeueSeite("common/einf.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuHauptmenü_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHauptmenü.Click
        NeueSeite("desk/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuNutzung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNutzung.Click
        NeueSeite("common/nutz.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuImpressum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpressum.Click
        NeueSeite("common/Impr.htm")
        clMain.absender = ""
    End Sub

    ''' <summary>
    ''' This entry leaves absender unchanged and depends on folder. While no module sender has set
    ''' folder, it is Nothing, which concatenation treats as an empty string, so the path passed is
    ''' "/index.htm".
    ''' </summary>
    Private Sub mnuÜbersicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuÜbersicht.Click
        NeueSeite(folder & "/index.htm")
    End Sub

    ''' <summary>
    ''' The three maternity entries follow the module pattern with the folders muf, mul and mug,
    ''' matching the ones Activated assigns for the same senders.
    ''' </summary>
    Private Sub mnuMutterschaftsfristen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFristen.Click
        NeueSeite("muf/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuMutterschaftslohn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLohn.Click
        NeueSeite("mul/bedienung.htm")
        clMain.absender = ""
    End Sub

    Private Sub mnuMutterschaftsgeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeld.Click
        NeueSeite("mug/bedienung.htm")
        clMain.absender = ""
    End Sub
End Class
