Imports System.Configuration
Imports System.IO

Imports System.Net

''' <summary>
''' MDI parent window of the program. It owns the menus and tool strip, and brings up the overview
''' or history view as a child. It runs startup initialisation and the first-run dialogs, switches
''' the UI language, writes start and end entries to the log file, and checks a server for program
''' updates.
''' </summary>
Public Class frmHintergrund


    ''' <summary>
    ''' Set to True only after the whole load sequence has finished, and set back to False when a
    ''' close with active channels is confirmed.
    ''' </summary>
    Dim ladeVorgang As Boolean = False

    ''' <summary>
    ''' Application directory. SprachUmstellung uses it to find the help file for each language.
    ''' </summary>
    Private meinPfad As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Counts TopMostTimer ticks. It is never reset, so the overview loses TopMost only once.
    ''' </summary>
    Private TopMostZähler As Byte = 0
    ''' <summary>
    ''' Counts StartSpeicherTimer ticks. The overview refresh fires when it reaches exactly 30.
    ''' </summary>
    Private StartZähler As Byte = 0
    ''' <summary>
    ''' Published version, read once when the form is constructed. LadeUpdate splits it at dots and
    ''' reads parts 0 to 3, so it must have four parts there.
    ''' </summary>
    Private aktVersion As String = Veröffentlichungsversion()
    ''' <summary>
    ''' Server-side version. LadeUpdate fills it from the manifest and GetFileRequest fills it from
    ''' version.txt; both update tooltips show it.
    ''' </summary>
    Private neueVersion As String
    ''' <summary>
    ''' Shared WebClient that LadeUpdate uses to read the manifest as a string.
    ''' </summary>
    Private inet As New WebClient
    ''' <summary>
    ''' Set by UpDateNow so that LadeUpdate does not download a second time. It is cleared only when
    ''' the updater is launched from the tool strip indicator.
    ''' </summary>
    Private updateProzess As Boolean = False

    ''' <summary>
    ''' Runs on every activation, including the return from modal dialogs, so the menu texts always
    ''' come from the current UI culture.
    ''' </summary>
    Private Sub frmHintergrund_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        TextAnzeige()   'notwendig, kommt sonst zu Änderungen nach Sprachänderung alles deaktiviert

    End Sub

    ''' <summary>
    ''' The prompt, the port close and the end log entry happen only while at least one channel is
    ''' active. With zero channels the form closes without asking.
    ''' </summary>
    Private Sub frmHintergrund_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Erst Abfrage starten, wenn durch Doppelklick eines Beispielstrings das Setup geöffnet wird (notwendige Initiierung)
        If My.Settings.AktiveKanäle <> 0 Then

            'sicherstellen, dass erst geschlossen wird, wenn die Verläufe mit den gegenwärtigen Farben gespeichert werden, um die Datenerfassung nicht zu unterbrechen
            If (MessageBox.Show(My.Resources.ZENLEVIK.HintClosingText1 & vbCrLf & vbCrLf & My.Resources.ZENLEVIK.HintClosingText2,
                                                        My.Resources.ZENLEVIK.HintClosingCaption, MessageBoxButtons.YesNo,
                                                        MessageBoxIcon.Error) = DialogResult.No) Then

                ' Cancelling here returns before the serial port is touched, so acquisition keeps
                ' running.
                e.Cancel = True
                Exit Sub

            End If

            ' Checking IsOpen first avoids calling Close on a port that was never opened or is
            ' already closed.
            If frmÜbersicht.ComPort.IsOpen = True Then frmÜbersicht.ComPort.Close()

            ladeVorgang = False
            ' Matches the start entry, which Load writes under the same active-channel condition.
            logData(Now & " - Programmende")

        End If


    End Sub

    ''' <summary>
    ''' The order matters. Settings lists are padded and the active channels recounted first; then
    ''' the folders are created and any leftover updater is killed. The first-run dialogs follow,
    ''' then the language and first view, the log, the help file, and finally the single-instance
    ''' check.
    ''' </summary>
    Private Sub frmHintergrund_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.Resources.Logo_neu
        Me.WindowState = FormWindowState.Maximized

        'Inkompatibilität Version 1.0.5 und 1.0.6, Einstellungen (letzer Upd der Software vor Umstellung auf 2020) löschen
        initialisiereMySettings()

        ' One-time migration flag. When set, automatic updates are turned off and the flag clears
        ' itself, so this branch runs on one start only.
        If My.Settings.Upd_2020 Then
            My.Settings.AutoUpdate = False
            My.Settings.Upd_2020 = False
            My.Settings.Save()
        End If

        ' Sets the year-based save path and creates the folders that the open dialog, Explorer,
        ' UpDateNow and logData rely on.
        Pfade()
        ' The update indicator's handler has no Handles clause. This runtime AddHandler on its
        ' embedded TextBox is what connects it.
        AddHandler tsmUpdateVerfügbar.TextBox.DoubleClick, AddressOf tsmUpdateVerfügbar_DoubleClick

        'Noch laufende Updates (Programm/ HyperTerminal schließen.)
        Dim ÜP As Process
        ' Kills every running process named ZENLEVIK_Update. The name comparison repeats what
        ' GetProcessesByName already filters.
        For Each ÜP In Process.GetProcessesByName("ZENLEVIK_Update")
            If ÜP.ProcessName = "ZENLEVIK_Update" Then
                ÜP.Kill()
            End If
        Next

        ' First-run path: a language dialog, then the setup dialog. Any result other than OK from
        ' either one ends the process immediately, before anything here is saved.
        If My.Settings.NeuStart Then

            'Abfrage der Anwendung
            Select Case frmSprachWahl.ShowDialog
                ' OK simply continues to the setup step.
                Case Is = Windows.Forms.DialogResult.OK
                Case Else
                    End

            End Select

            ' With zero active channels, FormClosing skips its prompt and Load skips the start log
            ' entry.
            My.Settings.AktiveKanäle = 0

            Dim Meldung As String = My.Resources.ZENLEVIK.HintNeuStartText
            MessageBox.Show(Meldung, My.Resources.ZENLEVIK.HintNeuStartCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            'Einstellungen noch nicht gemacht oder vollendet 
            If frmSetup.ShowDialog = DialogResult.OK Then
                ' NeuStart is cleared only when setup is confirmed, so a cancelled first run
                ' repeats on the next start.
                My.Settings.NeuStart = False


            Else

                Meldung = My.Resources.ZENLEVIK.HintEinstAbbruchText
                MessageBox.Show(Meldung, My.Resources.ZENLEVIK.HintEinstAbbruchCaption)
                End

            End If

            ' Persists the cleared NeuStart flag together with the zeroed channel count.
            My.Settings.Save()

        End If

        ' Opened only to learn where the per-user configuration file lives.
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)

        My.Settings.UserConfig = config.FilePath.Remove(config.FilePath.LastIndexOf(IO.Path.DirectorySeparatorChar))

        ' With a stored language, SprachUmstellung marks the flag and also shows the overview or
        ' history view. Without one, the overview is shown here and German is marked.
        If My.Settings.Sprache <> "" Then

            'Umstellung der Sprache
            SprachUmstellung(My.Settings.Sprache)

        Else ' Slebststart, wenn schon Einstellungen gemacht wurden

            frmÜbersicht.MdiParent = Me
            frmÜbersicht.Show()
            Globale.HintergrundGeLaden = True
            'Laufenden Verlauf markieren
            tsmDe.Image = My.Resources.ZENLEVIK.de_1
            mnuDeutsch.CheckState = Windows.Forms.CheckState.Checked

        End If

        ' The start entry is written only when channels are active, mirroring the end entry in
        ' FormClosing.
        If My.Settings.AktiveKanäle <> 0 Then
            logData(Now & " - Programmstart")
        End If


        ' Runs after the language is set, because the help file is chosen from
        ' My.Settings.Sprache.
        HilfeEinstellungen()

        ' Checked only after the views are already shown. End stops the process at once.
        If My.Settings.EinzelInstanz And Globale.PrevInstance Then

            MessageBox.Show(My.Application.Info.ProductName & " is running already!")
            End

        End If

        'globale Initialisierung abgeschlossen
        ladeVorgang = True
        ' Applies any pending layout now that all children and menus are set up.
        Me.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Pads the per-channel settings lists and recounts the active channels. A list with fewer than
    ''' 9 entries gets one entry for each index from its count through 9. For example, Count 3 adds
    ''' 7 entries and reaches Count 10.
    ''' </summary>
    Private Sub initialisiereMySettings()
        ' One Short counter is reused by every loop below.
        Dim item As Short

        If My.Settings.ProbenName.Count < 9 Then
            For item = My.Settings.ProbenName.Count To 9
                My.Settings.ProbenName.Add("")
            Next
        End If

        If My.Settings.ProbenEnde.Count < 9 Then
            For item = My.Settings.ProbenEnde.Count To 9
                My.Settings.ProbenEnde.Add("")
            Next
        End If

        If My.Settings.ProbenAbschlussZeit.Count < 9 Then
            For item = My.Settings.ProbenAbschlussZeit.Count To 9
                My.Settings.ProbenAbschlussZeit.Add("")
            Next
        End If

        If My.Settings.ProbenAbschlussGrund.Count < 9 Then
            For item = My.Settings.ProbenAbschlussGrund.Count To 9
                My.Settings.ProbenAbschlussGrund.Add("")
            Next
        End If

        ' AbSchluss and MaxTemp are padded with "0" instead of an empty string.
        If My.Settings.AbSchluss.Count < 9 Then
            For item = My.Settings.AbSchluss.Count To 9
                My.Settings.AbSchluss.Add("0")
            Next
        End If

        If My.Settings.MaxTemp.Count < 9 Then
            For item = My.Settings.MaxTemp.Count To 9
                My.Settings.MaxTemp.Add("0")
            Next
        End If

        ' Counts non-empty sample names at indices 1 to 9; index 0 is not counted. For example,
        ' names at 2 and 5 give 2 active channels.
        My.Settings.AktiveKanäle = 0
        For item = 1 To 9
            If My.Settings.ProbenName.Item(item) <> "" Then My.Settings.AktiveKanäle += 1
        Next

        If My.Settings.VerantwPrüfer.Count < 9 Then
            For item = My.Settings.VerantwPrüfer.Count To 9
                My.Settings.VerantwPrüfer.Add("")
            Next
        End If

        If My.Settings.ProbeNahme.Count < 9 Then
            For item = My.Settings.ProbeNahme.Count To 9
                My.Settings.ProbeNahme.Add("")
            Next
        End If

        If My.Settings.ProbenEingang.Count < 9 Then
            For item = My.Settings.ProbenEingang.Count To 9
                My.Settings.ProbenEingang.Add("")
            Next
        End If

        If My.Settings.MessFühlerNr.Count < 9 Then
            For item = My.Settings.MessFühlerNr.Count To 9
                My.Settings.MessFühlerNr.Add("")
            Next
        End If

        If My.Settings.AuftragsNummer.Count < 9 Then
            For item = My.Settings.AuftragsNummer.Count To 9
                My.Settings.AuftragsNummer.Add("")
            Next
        End If

        ' Persists both the padding and the recalculated channel count.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Public. It rebuilds the save path on every call, so the year folder follows the current
    ''' date.
    ''' </summary>
    Public Sub Pfade()

        'Prüfen, ob SpeicherPfad und SpeicherDatei existiert
        My.Settings.SpeicherPfad = "\ZENLEVIK\" & Year(Today)
        ' A non-empty application title adds a folder between ZENLEVIK and the year. The leading
        ' backslash makes the path relative to the root of the current drive.
        If My.Settings.AnwendungsTitel <> "" Then My.Settings.SpeicherPfad = "\ZENLEVIK\" & My.Settings.AnwendungsTitel & "\" & Year(Today)

        ' The path is saved before the folder is created, so it is stored even if creation fails.
        My.Settings.Save()

        ' DirectoryInfo.Create also creates any missing parent folders, such as ZENLEVIK and the
        ' title folder.
        If Not Directory.Exists(My.Settings.SpeicherPfad) Then
            Dim dirInfo As New DirectoryInfo(My.Settings.SpeicherPfad)
            dirInfo.Create()
        End If

        ' The settings folder is created next to the executable.
        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\settings") Then
            Dim dirInfo As New DirectoryInfo(My.Application.Info.DirectoryPath & "\settings")
            dirInfo.Create()
        End If

        ' The upd folder receives the files that UpDateNow downloads.
        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\upd") Then
            Dim dirInfo As New DirectoryInfo(My.Application.Info.DirectoryPath & "\upd")
            dirInfo.Create()
        End If

        ' Create returns an open stream, and Close releases it so that logData's StreamWriter can
        ' open the file.
        If Not File.Exists(logFile) Then
            File.Create(logFile).Close()
        End If

    End Sub

    ''' <summary>
    ''' Defaults to en.chm and switches to the file for the stored language only if it exists. An
    ''' empty Sprache checks for a file named ".chm".
    ''' </summary>
    Private Sub HilfeEinstellungen()

        ' Uses the executing assembly's location, whereas SprachUmstellung builds its path from
        ' meinPfad.
        Dim hilfsPfad As System.IO.FileInfo = New System.IO.FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        meineHilfe.HelpNamespace = hilfsPfad.DirectoryName & "\en.chm"

        If System.IO.File.Exists(System.IO.Path.Combine(hilfsPfad.DirectoryName, My.Settings.Sprache & ".chm")) Then
            meineHilfe.HelpNamespace = IO.Path.Combine(hilfsPfad.DirectoryName, My.Settings.Sprache & ".chm")
        End If

    End Sub

    ''' <summary>
    ''' KanalZeiger 0 makes frmNeu start with no channel preset, because frmNeu copies it into its
    ''' ID.
    ''' </summary>
    Private Sub Neu_Click(sender As Object, e As System.EventArgs) Handles tsmnuNeu.Click, mnuNeu.Click

        KanalZeiger = 0

        'Neue Datei erstellen:
        Dim neu As New frmNeu
        neu.ShowDialog()
        ' The dialog instance is disposed once the modal call returns.
        neu.Dispose()

    End Sub


    ''' <summary>
    ''' Cancel returns before any global state changes. Otherwise the external-file flag, the path
    ''' and the channel pointer are set before frmVerlauf is shown.
    ''' </summary>
    Private Sub tsmnuÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmnuÖffnen.Click,
                                                                                                       mnuÖffnen.Click
        dlgDateiPfad.InitialDirectory = My.Settings.SpeicherPfad

        If dlgDateiPfad.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        externeDaten = True
        ExternDatei = dlgDateiPfad.FileName
        KanalZeiger = 0

        ' MdiParent is set before the overview is closed, so the history view opens inside this
        ' window.
        frmVerlauf.MdiParent = Me

        'Übersicht schließen
        If ÜSichtOffen Then frmÜbersicht.Close()

        'frmVerlauf neu anzeigen
        frmVerlauf.Show()

    End Sub

    ''' <summary>
    ''' Opens Explorer in a new window on the current save path.
    ''' </summary>
    Private Sub tsmExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmExplorer.Click, mnuExplorer.Click
        'Explorer mit aktuellem Datenpfad öffnen

        Dim procStartInfo As New ProcessStartInfo()
        ' The path is wrapped in quotes so that folders with spaces arrive as one argument.
        procStartInfo.Arguments = "/n,/e,""" & My.Settings.SpeicherPfad & """"
        procStartInfo.FileName = "explorer.exe"

        Process.Start(procStartInfo)

    End Sub
    ''' <summary>
    ''' Save, print, PDF and copy call straight into the default frmVerlauf instance, whether or not
    ''' that form is shown.
    ''' </summary>
    Private Sub tsmSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSpeichern.Click,
                                                                                                    mnuSpeichern.Click

        frmVerlauf.btnSpeichern_Click(sender, e)

    End Sub

    Private Sub tsmDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDrucken.Click,
                                                                                                    mnuDrucken.Click

        frmVerlauf.btnDrucken_Click(sender, e)

    End Sub

    Private Sub tsmPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPDF.Click, mnuPDF.Click

        frmVerlauf.ExportPDF()

    End Sub

    Private Sub mnuBeenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBeenden.Click

        Me.Close()

    End Sub

    Private Sub tsmKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmKopieren.Click, mnuKopieren.Click

        frmVerlauf.abGelegt(True, "")

    End Sub

    ''' <summary>
    ''' All MDI children are closed before setup opens modelessly. The AppStarting cursor is not
    ''' reset here.
    ''' </summary>
    Private Sub mnuOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionen.Click, tsmOptionen.Click

        Me.Cursor = Cursors.AppStarting

        ' Late-bound Close on each child, because the loop variable is Object.
        For Each f As Object In Me.MdiChildren
            f.Close()
        Next

        frmSetup.Show()

    End Sub

    ''' <summary>
    ''' The language handlers match only the full or neutral name exactly. For example, a UI culture
    ''' of "de-AT" matches neither "de-DE" nor "de", so the switch still runs.
    ''' </summary>
    Private Sub mnuDeutsch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeutsch.Click, tsmDe.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "de-DE" Or My.Application.UICulture.Name = "de" Then Exit Sub

        SprachUmstellung("de")

    End Sub

    Private Sub mnuEnglisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnglisch.Click, tsmEn.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "en-US" Or My.Application.UICulture.Name = "en" Then Exit Sub

        SprachUmstellung("en")

    End Sub

    Private Sub mnuFranzösisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFranzösisch.Click, tsmFr.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "fr-FR" Or My.Application.UICulture.Name = "fr" Then Exit Sub

        SprachUmstellung("fr")

    End Sub

    Private Sub mnuSpanisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpanisch.Click, tsmEs.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "es-ES" Or My.Application.UICulture.Name = "es" Then Exit Sub

        SprachUmstellung("es")

    End Sub

    Private Sub mnuItalienisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItalienisch.Click, tsmIt.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "it-IT" Or My.Application.UICulture.Name = "it" Then Exit Sub

        SprachUmstellung("it")

    End Sub

    Private Sub mnuChinesisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChinesisch.Click, tsmCn.Click

        'Abbruch, wenn Programm bereits in der entsprechenden Sprache läuft
        If My.Application.UICulture.Name = "zh-CN" Or My.Application.UICulture.Name = "zh" Then Exit Sub

        SprachUmstellung("zh")


    End Sub

    ''' <summary>
    ''' Resets every flag image and menu check, then marks only the chosen language. An idiom not
    ''' listed leaves nothing marked but still changes the culture.
    ''' </summary>
    Private Sub SprachUmstellung(idiom As String)

        tsmDe.Image = My.Resources.ZENLEVIK.de
        tsmEn.Image = My.Resources.ZENLEVIK.en
        tsmFr.Image = My.Resources.ZENLEVIK.fr
        tsmEs.Image = My.Resources.ZENLEVIK.es
        tsmIt.Image = My.Resources.ZENLEVIK.it
        tsmCn.Image = My.Resources.ZENLEVIK.cn

        mnuDeutsch.CheckState = CheckState.Unchecked
        mnuEnglisch.CheckState = CheckState.Unchecked
        mnuFranzösisch.CheckState = CheckState.Unchecked
        mnuSpanisch.CheckState = CheckState.Unchecked
        mnuItalienisch.CheckState = CheckState.Unchecked
        mnuChinesisch.CheckState = CheckState.Unchecked

        Select Case idiom
            Case "de"
                tsmDe.Image = My.Resources.ZENLEVIK.de_1
                mnuDeutsch.CheckState = CheckState.Checked
            Case "en"
                tsmEn.Image = My.Resources.ZENLEVIK.en_1
                mnuEnglisch.CheckState = CheckState.Checked
            Case "fr"
                tsmFr.Image = My.Resources.ZENLEVIK.fr_1
                mnuFranzösisch.CheckState = CheckState.Checked
            Case "es"
                tsmEs.Image = My.Resources.ZENLEVIK.es_1
                mnuSpanisch.CheckState = CheckState.Checked
            Case "it"
                tsmIt.Image = My.Resources.ZENLEVIK.it_1
                mnuItalienisch.CheckState = CheckState.Checked
            Case "zh"
                tsmCn.Image = My.Resources.ZENLEVIK.cn_1
                mnuChinesisch.CheckState = CheckState.Checked
        End Select

        ' Recorded before the children are closed, so the same kind of view can be reopened
        ' afterwards.
        Dim aktForm As Boolean = frmVerlauf.Created

        ' Closing the children lets them be created again under the new culture.
        For Each f As Object In Me.MdiChildren
            f.close()
        Next

        My.Application.ChangeUICulture(idiom)

        ' Saved so that the next Load calls this method with the same language.
        My.Settings.Sprache = idiom
        My.Settings.Save()

        ' Menu texts are read again from the resources of the new culture.
        TextAnzeige()       'Titel und Menütitel aller Forms

        ' Falls back to en.chm when no help file exists for the chosen language, as
        ' HilfeEinstellungen does.
        meineHilfe.HelpNamespace = meinPfad & "\" & idiom & ".chm"
        If Not System.IO.File.Exists(meineHilfe.HelpNamespace) Then meineHilfe.HelpNamespace = meinPfad & "\en.chm"

        Dim neueAnsicht As Form
        ' Reopens the history view if it existed before the switch, otherwise the overview.
        If aktForm Then neueAnsicht = frmVerlauf Else neueAnsicht = frmÜbersicht

        neueAnsicht.MdiParent = Me
        neueAnsicht.Show()

    End Sub

    ''' <summary>
    ''' Public. It rebuilds the window title and menu texts from the current culture's resources.
    ''' </summary>
    Public Sub TextAnzeige()

        Me.Text = My.Resources.ZENLEVIK.HintergrundText

        'Testen ob gestartet wurde, um Textelemente ohne Daten anzuzeigen
        Dim Titel As String = My.Settings.AnwendungsTitel
        ' Me.Text was just reset to the base text, so repeated calls never stack the prefix. For
        ' example, the title "Lab" gives "|> Lab <|  " followed by the base text.
        Dim hilfsspeicher As String = Me.Text

        If Titel <> "" Then Me.Text = "|> " & Titel & " <|  " & hilfsspeicher
        mnuDatei.Text = My.Resources.ZENLEVIK.MenüDatei
        mnuNeu.Text = My.Resources.ZENLEVIK.mnuNeu
        mnuÖffnen.Text = My.Resources.ZENLEVIK.mnuÖffnen
        mnuExplorer.Text = My.Resources.ZENLEVIK.mnuExplorer
        mnuSpeichern.Text = My.Resources.ZENLEVIK.mnuSpeichern
        mnuDrucken.Text = My.Resources.ZENLEVIK.mnuDrucken
        mnuBeenden.Text = My.Resources.ZENLEVIK.mnuBeenden
        mnuBearbeiten.Text = My.Resources.ZENLEVIK.MenüBearbeiten
        mnuKopieren.Text = My.Resources.ZENLEVIK.mnuKopieren
        mnuExtras.Text = My.Resources.ZENLEVIK.MenüExtras
        mnuOptionen.Text = My.Resources.ZENLEVIK.mnuOptionen
        mnuSprache.Text = My.Resources.ZENLEVIK.MenüSprache
        mnuHilfe.Text = My.Resources.ZENLEVIK.MenüHilfe
        mnuInhalt.Text = My.Resources.ZENLEVIK.mnuInhalt
        mnuIndex.Text = My.Resources.ZENLEVIK.mnuIndex
        mnuSuchen.Text = My.Resources.ZENLEVIK.mnuSuchen
        mnuInfo.Text = My.Resources.ZENLEVIK.mnuInfo

    End Sub

    Private Sub mnuInhalt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInhalt.Click
        Help.ShowHelp(Me, Me.meineHilfe.HelpNamespace, HelpNavigator.TableOfContents)
    End Sub

    Private Sub mnuIndex_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuIndex.Click
        Help.ShowHelp(Me, Me.meineHilfe.HelpNamespace, HelpNavigator.Index)
    End Sub

    Private Sub mnuSuchen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSuchen.Click
        Help.ShowHelp(Me, Me.meineHilfe.HelpNamespace, HelpNavigator.Find, "Geislingen")
    End Sub

    Private Sub Info_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInfo.Click, tsmHilfe.Click
        frmInfo.Show()
    End Sub

    ''' <summary>
    ''' Manual update check. It does nothing while a downloaded update is pending.
    ''' </summary>
    Private Sub mnuUpdate_Click(sender As System.Object, e As System.EventArgs) Handles mnuUpdate.Click
        LadeUpdate()
    End Sub

    ''' <summary>
    ''' Hides the indicator, logs the old version and starts the updater without closing this
    ''' program. A later Load kills any updater that is still running.
    ''' </summary>
    Private Sub tsmUpdateVerfügbar_DoubleClick(sender As System.Object, e As System.EventArgs)

        tsmUpdateVerfügbar.Visible = False
        tsmSepUpdateVerfügbar.Visible = False

        Me.Cursor = Cursors.AppStarting

        logData(Now & " - Update gestartet - alte Version: " & Veröffentlichungsversion())

        Dim neuerProc As New Process

        ' The updater executable is taken from the folder held in pfad.
        neuerProc.StartInfo.FileName = Path.Combine(pfad, "ZENLEVIK_Update.exe")
        neuerProc.Start()

        ' Stores the time of the attempt. Clearing updateProzess lets LadeUpdate download again.
        My.Settings.letzterUpdateVersuch = Now
        updateProzess = False

        My.Settings.Save()

    End Sub

    Private Sub tsmbtnPortProblem_Click(sender As System.Object, e As System.EventArgs) Handles tsmbtnPortProblem.Click

        ' Reacts only when Control is the sole modifier held. Control+Shift does not equal
        ' Keys.Control, so it is ignored.
        If System.Windows.Forms.Control.ModifierKeys <> Keys.Control Then Exit Sub

        Me.Cursor = Cursors.AppStarting

        For Each f As Object In Me.MdiChildren
            f.Close()
        Next

        frmSetup.Show()

    End Sub

    ''' <summary>
    ''' Creates the file if it is missing, then appends one line. Any exception while writing is
    ''' swallowed.
    ''' </summary>
    Private Sub logData(text As String)

        If Not File.Exists(logFile) Then File.Create(logFile).Close()

        Try
            ' True opens the file in append mode.
            Dim datei As System.IO.StreamWriter = New System.IO.StreamWriter(logFile, True)

            datei.WriteLine(text)
            datei.Close()

        Catch ex As Exception

        End Try


    End Sub

    Private Sub TopMostTimer_Tick(sender As System.Object, e As System.EventArgs) Handles TopMostTimer.Tick

        TopMostZähler += 1

        ' The counter passes 3 on the fourth tick, when TopMost is dropped and the timer stops.
        If TopMostZähler > 3 Then
            frmÜbersicht.TopMost = False
            TopMostTimer.Stop()
        End If

    End Sub

    Private Sub StartSpeicherTimer_Tick(sender As System.Object, e As System.EventArgs) Handles StartSpeicherTimer.Tick


        ' With no active channels the timer stops at once and the refresh never runs.
        If My.Settings.AktiveKanäle = 0 Then

            StartSpeicherTimer.Stop()

        Else

            StartZähler += 1

            ' The counter is not reset, so the refresh runs once per form lifetime.
            If StartZähler = 30 Then

                StartSpeicherTimer.Stop()
                frmÜbersicht.Aktualisierung(True)

            End If

        End If

    End Sub

    Sub LadeUpdate()

        If updateProzess Then Exit Sub

        ' No internet connection means a silent return.
        If glob_TestInternetVerbindung() = False Then Exit Sub

        Try

            ' UpdateServer is concatenated directly with the file name, so it must end with its
            ' own separator.
            Dim manifest As String = inet.DownloadString(My.Settings.UpdateServer & "ZENLEVIK.exe.manifest")

            Dim position As Integer = manifest.IndexOf("asmv1:assemblyIdentity version=")

            ' The second pattern covers manifests where the name attribute comes before the
            ' version. The number is added to the match position, and the quote search starts from
            ' there.
            If position = -1 Then
                position = manifest.IndexOf("asmv1:assemblyIdentity name=""ZENLEVIK.exe"" version=") + 42
            End If

            Dim start As Integer = manifest.IndexOf("""", position)
            Dim ende As Integer = manifest.IndexOf("""", start + 1)

            neueVersion = manifest.Substring(start + 1, ende - start - 1)

            ' A version with fewer than four parts throws here, and the Catch ignores it.
            If Val(Split(aktVersion, ".")(0)) < Val(Split(neueVersion, ".")(0)) Then
                UpDateNow()
            ElseIf Val(Split(aktVersion, ".")(0)) = Val(Split(neueVersion, ".")(0)) Then
                If Val(Split(aktVersion, ".")(1)) < Val(Split(neueVersion, ".")(1)) Then
                    UpDateNow()
                ElseIf Val(Split(aktVersion, ".")(1)) = Val(Split(neueVersion, ".")(1)) Then
                    If Val(Split(aktVersion, ".")(2)) < Val(Split(neueVersion, ".")(2)) Then
                        UpDateNow()
                    ElseIf Val(Split(aktVersion, ".")(2)) = Val(Split(neueVersion, ".")(2)) Then
                        If Val(Split(aktVersion, ".")(3)) < Val(Split(neueVersion, ".")(3)) Then
                            UpDateNow()
                        End If

                    End If

                End If

            End If

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' The flag is set before downloading and stays True even if a download fails, so LadeUpdate
    ''' will not retry during this run.
    ''' </summary>
    Private Sub UpDateNow()

        updateProzess = True

        Try
            Dim URL As String = My.Settings.UpdateServer & "ZENLEVIK.exe"

            Dim DestinationPath As String = My.Application.Info.DirectoryPath & "\upd\[Update]ZENLEVIK.exe"
            ' The existing file is deleted first, because this DownloadFile overload does not
            ' overwrite and throws when the target exists.
            If File.Exists(DestinationPath) Then File.Delete(DestinationPath)
            'aktualisiertesExe kopieren (kann nicht verschoben werden, da geöffnet)
            My.Computer.Network.DownloadFile(URL, DestinationPath)

            ' The manifest is downloaded next to the executable, using the same [Update] prefix.
            URL = My.Settings.UpdateServer & "ZENLEVIK.exe.manifest"
            DestinationPath = My.Application.Info.DirectoryPath & "\upd\[Update]ZENLEVIK.exe.manifest"

            If File.Exists(DestinationPath) Then File.Delete(DestinationPath)
            My.Computer.Network.DownloadFile(URL, DestinationPath)

            ' The indicator is shown only after both downloads have succeeded.
            tsmSepUpdateVerfügbar.Visible = True
            tsmUpdateVerfügbar.Visible = True


            tsmUpdateVerfügbar.ToolTipText = "Ein neues Update ist verfügbar und wurde bereits heruntergeladen!" & vbNewLine &
                                             "aktuelle Version: " & aktVersion & "   -   Version auf dem Server: " & neueVersion & vbNewLine &
                                             "Doppelklick um die neue Version zu installieren."

            ' The overview's status text turns red to point to the indicator.
            frmÜbersicht.txtAktuell.ForeColor = Color.Red
            frmÜbersicht.txtAktuell.Text = "Ein neues Programm- Update ist verfügbar. Doppelklick auf "" ! "" in der Menüleiste, um es zu installieren."

        Catch ex As Exception
            ' Download errors are shown to the user, unlike the errors in LadeUpdate.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads version.txt from the server. Any difference at all, not only a newer version, shows
    ''' the indicator without downloading anything. Errors are ignored.
    ''' </summary>
    Sub prüfeUpdate()

        Try

            Dim versionUrl As String = My.Settings.UpdateServer & "version.txt"

            ' The comparison is an exact string match, so a trailing newline in version.txt counts
            ' as a difference.
            If GetFileRequest(versionUrl, aktVersion) = True Then 'wenn die Version auf dem Server abweicht

                tsmSepUpdateVerfügbar.Visible = True
                tsmUpdateVerfügbar.Visible = True


                tsmUpdateVerfügbar.ToolTipText = "Ein neues Update ist verfügbar!" & vbNewLine &
                                                 "aktuelle Version: " & aktVersion & "   -   Version auf dem Server: " & neueVersion & vbNewLine &
                                                 "Doppelklick zum Download und zur Installation."
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' As a side effect it stores the server text in neueVersion, which prüfeUpdate's tooltip then
    ''' shows.
    ''' </summary>
    Private Function GetFileRequest(ByVal url As String, myVersion As String) As Boolean

        'Liefert true, wenn die Version auf dem Server von der eigenen abweicht
        Dim request As WebRequest = WebRequest.Create(url)
        request.Method = "GET"
        Dim response As WebResponse = request.GetResponse()
        Dim streamReader As New StreamReader(response.GetResponseStream())

        Dim Version As String

        Version = streamReader.ReadToEnd()   ' Enthält diese Nachricht

        neueVersion = Version
        ' Closing the reader also closes the response stream.
        streamReader.Close()

        If Version <> myVersion Then

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Uses this overload with the progress UI shown, a 5000 ms connection timeout and overwrite
    ''' enabled. Errors are reported in a message box instead of being thrown.
    ''' </summary>
    Private Sub DownloadFile(ByRef URL As String, ByRef DestinationPath As String)

        Try
            My.Computer.Network.DownloadFile(URL, DestinationPath, Nothing, Nothing, True, 5000, True)

        Catch ex As Exception

            MessageBox.Show("Probleme beim Download von ""Setup_ZENLEVIK.exe"". Bitte kontaktieren Sie den technischen Support von MelmeNia." & vbNewLine & "Original- Message:" & vbNewLine & ex.Message, "Verbindungsprobleme!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

End Class
