''' <summary>
''' Base window shared by the calculator forms. On load it picks the open/save file filter from the
''' form's Name, makes sure the root folder exists, loads standard settings and sets print margins
''' and preview size. Menu and toolbar handlers open the other calculator windows, or save, open,
''' reset and print this one. Both dialogs' FileOk handlers store the path in PfadMerker, call an
''' overridable read or write hook, show the file name in the status label and set Gespeichert, so a
''' later Save writes without asking. The hooks do nothing here unless overridden. A shared counter
''' goes up on load and down on close before ProgrammBeenden is called.
''' </summary>
Public Class Standartformular
  ''' <summary>
  ''' Holds the path parts of the last opened or saved file; only the last part is used, e.g.
  ''' "C:\Daten\fall.est" leaves "fall.est" for lblStatus.
  ''' </summary>
  Dim Split() As String

#Region "Letztes Verzcheiness"
  ''' <summary>
  ''' Full path of the current file, set in both FileOk handlers and cleared by New; Protected so
  ''' overriding forms can read it.
  ''' </summary>
  Protected PfadMerker As String
  ''' <summary>
  ''' True once the content is tied to a file by opening or saving; decides whether Save shows the
  ''' dialog or writes directly.
  ''' </summary>
  Dim Gespeichert As Boolean = False

  ''' <summary>
  ''' Only IO and access-denied errors are caught and shown, so closing continues after them; any
  ''' other exception leaves this handler uncaught.
  ''' </summary>
  Private Sub Standartformular_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
      upSpeichernxmlStandard() ' die zwei letzten Kannten sollte am ende jedes Unterprogramms geschrieben werden. Das Speichern des Pfades
    Catch ex As IO.IOException
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, clMain.Programmname)
    Catch ex As UnauthorizedAccessException
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, clMain.Programmname)
    End Try
  End Sub
#End Region

#Region "Programm Laden"

  ''' <summary>
  ''' Only a lowercase "d", and only while CODEforALL is true, opens the main menu; every other key
  ''' is ignored.
  ''' </summary>
  Private Sub Standartformular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    If CODEforALL Then
      Select Case e.KeyChar
        Case "d"
          frmHauptmenü.Show()
      End Select
    End If
  End Sub

  ''' <summary>
  ''' The increment here pairs with the decrement in Standartform_Closed, so counter tracks how many
  ''' of these windows are loaded.
  ''' </summary>
  Private Sub Standartformular_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'Mehrfachaufruf des Programms durch counter vermeiden
    counter = counter + 1

    'filter festlegen
    Dim Dateiendung As String = ProgrammnameKurz & "-Datei"

    ' Each known Name gets one filter of the form "Description|*.ext" for both dialogs, so a
    ' calculator only lists its own files; e.g. "frmPfändung" with ProgrammnameKurz "X" gives
    ' "X-Datei|*.lpf". A name matching none keeps the designer's filter.
    If Me.Name = "frmEinkommensteuer" Then
      dSpeichern.Filter = Dateiendung & "|*.est"
      dÖffnen.Filter = Dateiendung & "|*.est"
    End If

    If Me.Name = "frmEinkommensteuervor96" Then
      dSpeichern.Filter = Dateiendung & "|*.tar"
      dÖffnen.Filter = Dateiendung & "|*.tar"
    End If

    If Me.Name = "frmFamilienleistungsausgleich" Then
      dSpeichern.Filter = Dateiendung & "|*.fam"
      dÖffnen.Filter = Dateiendung & "|*.fam"
    End If

    If Me.Name = "frmGratifikation" Then
      dSpeichern.Filter = Dateiendung & "|*.gra"
      dÖffnen.Filter = Dateiendung & "|*.gra"
    End If

    If Me.Name = "frmLohnsteuer" Then
      ' Unlike the other cases, this filter uses a fixed description instead of Dateiendung.
      dSpeichern.Filter = "TopTabs-Datei|*.lst"
      dÖffnen.Filter = "TopTabs-Datei|*.lst"
    End If

    If Me.Name = "frmLStKlassenwahl" Then
      dSpeichern.Filter = Dateiendung & "|*.lkw"
      dÖffnen.Filter = Dateiendung & "|*.lkw"
    End If

    If Me.Name = "frmNettolohn" Then
      dSpeichern.Filter = Dateiendung & "|*.nto"
      dÖffnen.Filter = Dateiendung & "|*.nto"
    End If

    If Me.Name = "frmNettolohnab2010" Then
      dSpeichern.Filter = Dateiendung & "|*.ntl"
      dÖffnen.Filter = Dateiendung & "|*.ntl"
    End If

    If Me.Name = "frmPfändung" Then
      dSpeichern.Filter = Dateiendung & "|*.lpf"
      dÖffnen.Filter = Dateiendung & "|*.lpf"
    End If

    If Me.Name = "frmVersorgungsfreibetrag" Then
      dSpeichern.Filter = Dateiendung & "|*.vfb"
      dÖffnen.Filter = Dateiendung & "|*.vfb"
    End If

    If Me.Name = "frmMutterschaftsfristen" Then
      dSpeichern.Filter = Dateiendung & "|*.mfr"
      dÖffnen.Filter = Dateiendung & "|*.mfr"
    End If

    If Me.Name = "frmMutterschaftslohn" Then
      dSpeichern.Filter = Dateiendung & "|*.mlo"
      dÖffnen.Filter = Dateiendung & "|*.mlo"
    End If

    If Me.Name = "frmMutterschaftsgeld" Then
      dSpeichern.Filter = Dateiendung & "|*.mge"
      dÖffnen.Filter = Dateiendung & "|*.mge"
    End If

    ' A missing root folder is created first so both dialogs can start there; an error from
    ' CreateDirectory is not caught in Load.
    If IO.Directory.Exists(root) Then
      dSpeichern.InitialDirectory = root
      dÖffnen.InitialDirectory = root
    Else
      IO.Directory.CreateDirectory(root)
      dSpeichern.InitialDirectory = root
      dÖffnen.InitialDirectory = root
    End If

    ' Reset so the first Save in a new window always asks for a file name.
    Gespeichert = False

    ' Counterpart of upSpeichernxmlStandard in FormClosing; runs after the dialogs are set up.
    uplesenxmlStandard()

    ' Druckereinstellungen
    Seite.DefaultPageSettings.Margins.Left = 59 'mm in 100tel-Zoll (entspricht ca. 1.5cm)
    ' Values are in hundredths of an inch, so 79 is about 2 cm.
    Seite.DefaultPageSettings.Margins.Right = 79
    Seite.DefaultPageSettings.Margins.Top = 79
    Seite.DefaultPageSettings.Margins.Bottom = 79

    ' Uses the full screen bounds, not the working area, so the preview covers the whole primary
    ' screen.
    TestVorschau.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
    TestVorschau.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

    'tarife bis JAHR
    mnuEStvor96.Text = "Einkommensteuertarife 1958-" & 2016

    'Nur in Nettolohn ab 2010 und Gratifikation wird die Sozilaversicherung angeführt
    If Not Me.Name = "frmNettolohnab2010" And Not Me.Name = "frmGratifikation" Then
      ' Hidden in every window except those two; both name checks must fail for the item to
      ' disappear.
      mnuSozialversicherungAktuell.Visible = False
    End If

  End Sub

#End Region

#Region "Menüs"

  ''' <summary>
  ''' Show alone does not bring an already open default form instance to the front, so each menu
  ''' handler follows it with Activate.
  ''' </summary>
  Private Sub mnuEStvor96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEStvor96.Click
    frmEinkommensteuervor96.Show()
    frmEinkommensteuervor96.Activate()
  End Sub

  Private Sub mnuLohnsteuer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLohnsteuer.Click
    frmLohnsteuer.Show()
    frmLohnsteuer.Activate()
  End Sub

    Private Sub mnuVFB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVFB.Click
        frmVersorgungsfreibetrag.Show()
        frmVersorgungsfreibetrag.Activate()
    End Sub

    Private Sub mnuPfändung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPfändung.Click
    frmPfändung.Show()
    frmPfändung.Activate()
  End Sub

  Private Sub mnuNettolohnberechnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNettolohn.Click
    frmNettolohn.Show()
    frmNettolohn.Activate()
  End Sub

  Private Sub mnuEinkommensteuer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinkommensteuer.Click
    frmEinkommensteuer.Show()
    frmEinkommensteuer.Activate()
  End Sub

  ''' <summary>
  ''' Counter is decremented before ProgrammBeenden receives it, so it gets the number of windows
  ''' still open.
  ''' </summary>
  Private Sub Standartform_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    'Mehrfachaufruf des Programms durch counter vermeiden
    counter = counter - 1
    ProgrammBeenden(counter)
  End Sub

  Private Sub mnuLStKlassenwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLStKlassenwahl.Click
    frmLStKlassenwahl.Show()
    frmLStKlassenwahl.Activate()
  End Sub

  Private Sub mnuKindergeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFamilienleistungsausgleich.Click
    frmFamilienleistungsausgleich.Show()
    frmFamilienleistungsausgleich.Activate()
  End Sub

  ''' <summary>
  ''' Closes only this window; FormClosing then stores the standard settings and Closed lowers the
  ''' counter.
  ''' </summary>
  Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchließen.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Asks for confirmation; only Yes reaches Application.Exit, which ends the whole application.
  ''' </summary>
  Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeenden.Click
    Dim s As String = "Möchten Sie " & ProgrammnameKurz & " wirklich beenden?"
    Dim antwort = MsgBox(s, MsgBoxStyle.YesNo, Programmname)
    If antwort = vbNo Then
      Exit Sub
    End If
    Application.Exit()
  End Sub

  Private Sub mnuErläuterungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' absender carries "Main" to frmErläuterungen, while mnuFensterErläuterungen_Click passes the
    ' form name instead.
    absender = "Main"

    frmErläuterungen.Show()
    frmErläuterungen.Activate()
  End Sub

  Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    frmHauptmenü.Show()
    frmHauptmenü.Activate()
  End Sub

  Private Sub mnuSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Opens the window modally, unlike the menu handler for mnuSozialversicherungAktuell, which
    ' uses Show.
    frmSozialversicherungAktuell.ShowDialog()
  End Sub

  Private Sub mnuFensterErläuterungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFensterErläuterungen.Click
    ' Passes this window's Name through the shared absender variable before the explanations
    ' window is shown.
    absender = Me.Name
    frmErläuterungen.Show()
    frmErläuterungen.Activate()
  End Sub

  Private Sub mnuHauptmenü_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHauptmenü.Click
    frmHauptmenü.Show()
    frmHauptmenü.Activate()
  End Sub

#End Region

#Region "menüs, Schaltflächen und Prozeduren"

  ''' <summary>
  ''' The preview draws through Seite_PrintPage, which is empty here, so the page content comes from
  ''' an override.
  ''' </summary>
  Private Sub mnuDrucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDrucken.Click
    TestVorschau.ShowDialog()
  End Sub

  ''' <summary>
  ''' Clears the inputs through upZurücksetzen and forgets the file, so the next Save asks for a
  ''' name again.
  ''' </summary>
  Private Sub tbNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNeu.Click
    upZurücksetzen()
    PfadMerker = ""
    dSpeichern.FileName = ""
    dÖffnen.FileName = ""
    Gespeichert = False
    lblStatus.Text = ""
  End Sub

  ''' <summary>
  ''' If no file is known the dialog is shown and its FileOk does the saving; otherwise
  ''' dSpeichern_FileOk is called directly with a dummy sender and uncanceled arguments, writing to
  ''' dSpeichern.FileName.
  ''' </summary>
  Public Overridable Sub tbSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbSpeichern.Click

    Dim dir As Object = ""
    Dim c As New System.ComponentModel.CancelEventArgs
    c.Cancel = False

    If Gespeichert = False Then
      ' If the user cancels, FileOk never fires and nothing is saved or changed.
      dSpeichern.ShowDialog()
    Else
      dSpeichern_FileOk(dir, c)
      Exit Sub
    End If

  End Sub

  Private Sub tbDrucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDrucken.Click
    TestVorschau.ShowDialog()
  End Sub

  ''' <summary>
  ''' Same reset as tbNeu_Click.
  ''' </summary>
  Private Sub mnuNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNeu.Click
    upZurücksetzen()
    PfadMerker = ""
    dSpeichern.FileName = ""
    dÖffnen.FileName = ""
    Gespeichert = False
    lblStatus.Text = ""

  End Sub

  ''' <summary>
  ''' Always shows the dialog, prefilled with the current file name, so the user can pick a
  ''' different target.
  ''' </summary>
  Private Sub mnuSpeichernunter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpeichernunter.Click
    dSpeichern.ShowDialog()
  End Sub

  Private Sub mnuÖffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuÖffnen.Click
    ' Cleared so the dialog opens without the previous file name.
    dÖffnen.FileName = ""
    dÖffnen.ShowDialog()
  End Sub

#End Region

#Region "Speichern und Lesen von XML-Dateien"

  Private Sub dÖffnen_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dÖffnen.FileOk
    ' Set before upLesenXml so an override can read the chosen path from PfadMerker.
    PfadMerker = dÖffnen.FileName

    upLesenXml()
    Split = dÖffnen.FileName.Split("\")
    lblStatus.Text = Split(Split.GetUpperBound(0))
    Gespeichert = True
    ' Copied so a later direct Save writes back to the opened file, e.g. opening "fall.est" and
    ' pressing Save overwrites "fall.est".
    dSpeichern.FileName = PfadMerker
  End Sub

  ''' <summary>
  ''' Empty hook; dSpeichern_FileOk calls it after PfadMerker is set.
  ''' </summary>
  Public Overridable Sub upSpeichernXml()

  End Sub

  ''' <summary>
  ''' Empty hook; dÖffnen_FileOk calls it after PfadMerker is set.
  ''' </summary>
  Public Overridable Sub upLesenXml()

  End Sub

  ''' <summary>
  ''' Empty hook called by both New handlers before the file state is cleared.
  ''' </summary>
  Public Overridable Sub upZurücksetzen()

  End Sub

  ''' <summary>
  ''' Empty hook called from FormClosing.
  ''' </summary>
  Public Overridable Sub upSpeichernxmlStandard()

  End Sub

  ''' <summary>
  ''' Empty hook called near the end of Load.
  ''' </summary>
  Public Overridable Sub uplesenxmlStandard()

  End Sub

  ''' <summary>
  ''' Also reached directly from both Save handlers, so the path comes from dSpeichern.FileName,
  ''' either picked in the dialog or copied from an opened file.
  ''' </summary>
  Private Sub dSpeichern_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dSpeichern.FileOk
    PfadMerker = dSpeichern.FileName
    upSpeichernXml()
    Split = dSpeichern.FileName.Split("\")
    lblStatus.Text = Split(Split.GetUpperBound(0))
    Gespeichert = True
  End Sub

  ''' <summary>
  ''' Same flow as tbSpeichern_Click, but this handler is not Overridable.
  ''' </summary>
  Private Sub mnuSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpeichern.Click
    Dim dir As Object = ""
    Dim c As New System.ComponentModel.CancelEventArgs
    c.Cancel = False
    If Gespeichert = False Then
      dSpeichern.ShowDialog()
    Else
      dSpeichern_FileOk(dir, c)
      Exit Sub
    End If
  End Sub

  Private Sub tbÖffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbÖffnen.Click
    ' Same as mnuÖffnen_Click: cleared name, then the dialog.
    dÖffnen.FileName = ""
    dÖffnen.ShowDialog()
  End Sub
#End Region

#Region "Weitere Anwendungen"

  Private Sub MainToolbar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainToolbar.Paint
    ' Height / 2 is a Double that is rounded when converted to Integer; a height of 24 gives two
    ' 12-pixel halves, top gradient and bottom solid.
    Dim aa As Rectangle = New Rectangle(0, 0, MainToolbar.Width, MainToolbar.Height / 2)
    Dim bb As Rectangle = New Rectangle(0, MainToolbar.Height / 2, MainToolbar.Width, MainToolbar.Height / 2)

    Dim farbe1 As Color = Color.FromArgb(215, 230, 233)
    Dim farbe2 As Color = Color.FromArgb(186, 201, 204)
    Dim farbe3 As Color = Color.FromArgb(172, 187, 190)

    Dim lingrd As New System.Drawing.Drawing2D.LinearGradientBrush(aa, farbe1, farbe2, _
                                                                    Drawing2D.LinearGradientMode.Vertical)
    e.Graphics.FillRectangle(lingrd, aa)
    ' Both brushes are disposed after each use because Paint runs again on every redraw.
    lingrd.Dispose()

    Dim b As New System.Drawing.SolidBrush(farbe3)
    e.Graphics.FillRectangle(b, bb)
    b.Dispose()
  End Sub

  ''' <summary>
  ''' Empty; an override draws the pages shown by TestVorschau.
  ''' </summary>
  Public Overridable Sub Seite_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Seite.PrintPage
  End Sub

  Private Sub mnuGratifikation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGratifikation.Click
    frmGratifikation.Show()
    frmGratifikation.Activate()
  End Sub

  Private Sub mnuNettolohnab2010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNettolohnab2010.Click
    frmNettolohnab2010.Show()
    frmNettolohnab2010.Activate()
  End Sub

  Private Sub SozialversicherungAktualisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSozialversicherungAktuell.Click
    ' Modeless here, while mnuSV_Click shows the same form as a dialog.
    frmSozialversicherungAktuell.Show()
    frmSozialversicherungAktuell.Activate()
  End Sub

  Private Sub MutterschaftsfristenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFristen.Click
    frmMutterschaftsfristen.Show()
    frmMutterschaftsfristen.Activate()
  End Sub

  Private Sub mnuGeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeld.Click
    frmMutterschaftsgeld.Show()
    frmMutterschaftsgeld.Activate()
  End Sub

  Private Sub mnuLohn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLohn.Click
    frmMutterschaftslohn.Show()
    frmMutterschaftslohn.Activate()
  End Sub

#End Region

End Class
