' Edits the application settings in a dialog and writes them back to My.Settings. On load it
' probes each serial port, lists the ports that opened and printers, copies the stored settings
' into the controls, then sets geLaden so that later control changes can mark the form as changed
' (geändert). Speichern checks the title, storage path and interval, stores every value, sets the
' Windows Run entry and saves. It then shows the overview form under the background MDI parent, or
' ends the process when the single-instance choice was toggled. Abbrechen asks first if anything
' changed, and SucheComPort repeats the port probe to lock the combo to a responding port.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Shell32
Public Class frmSetup
    ''' <summary>
    ''' Change flag read by btnAbbrechen_Click to decide whether to ask before closing; handlers
    ''' only ever set it, nothing here clears it.
    ''' </summary>
    Dim geändert As Boolean = False
    ''' <summary>
    ''' Stays False until the end of frmSetup_Load, so the change handlers ignore the control values
    ''' assigned while loading.
    ''' </summary>
    Dim geLaden As Boolean = False
    ''' <summary>
    ''' Name of the last port, in sorted order, whose reply was exactly "ERROR"; a later match
    ''' overwrites an earlier one.
    ''' </summary>
    Dim SchnittStelle As String = ""
    ''' <summary>
    ''' One log file per month, named "ereignisse_" plus a two-digit year and two-digit month, in
    ''' the settings folder beside the executable.
    ''' </summary>
    Public logFile As String = My.Application.Info.DirectoryPath & "\settings\ereignisse_" & Format(Today, "yyMM") & ".lgf"
    ''' <summary>
    ''' The three CState fields hold the loaded checkbox values, so the handlers can compare the
    ''' current state against them.
    ''' </summary>
    Dim AusDruckCState As Boolean = False
    Dim DeltaTAbbruchCState As Boolean = False
    Dim SystemStartCState As Boolean = False
    Dim titelText As String = ""
    ''' <summary>
    ''' Counts TopMostTimer ticks until TopMost is dropped.
    ''' </summary>
    Dim TopMostZähler As Byte = 0
    ''' <summary>
    ''' Set by any toggle of chkEinzelInstanz after loading; on save it ends the application instead
    ''' of returning to the overview.
    ''' </summary>
    Dim instanzÄnderung As Boolean = False

    Private Sub frmSetup_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmSetup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the shared ComPortError flag on every close, whether the user saved or cancelled.
        ComPortError = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.AppStarting
        'Comport
        Dim portnames As String() = SerialPort.GetPortNames()
        ' Culture string sort, so "COM10" comes before "COM2" in both the probe order and the
        ' combo list.
        Array.Sort(portnames)
        For Each portname As String In portnames
            Try
                With SerialPort1
                    .PortName = portname
                    .ReadTimeout = 500
                    ' Open throws for a busy or absent port; the empty Catch swallows it, and
                    ' Finally lists only ports still open, so such a port is not offered while one
                    ' that opened but failed to write still is.
                    .Open()
                    .Write("(xy)")
                    ' etwas warten, bis die Antwort verarbeitet wurde. 
                    System.Threading.Thread.Sleep(50)
                    ' ReadExisting does not wait, so only bytes received during the 50 ms sleep
                    ' are compared, and the reply must equal "ERROR" exactly.
                    Dim answer As String = .ReadExisting()
                    If answer = "ERROR" Then
                        SchnittStelle = portname
                    End If
                End With
            Catch ex As Exception
            Finally
                If SerialPort1.IsOpen Then cboComPort.Items.Add(portname)
                SerialPort1.Close()
            End Try
        Next
        ' With no stored port the combo shows a prompt text; Speichern turns that prompt, or an
        ' empty combo, into "COM1".
        cboComPort.Text = IIf(My.Settings.ComPort = "", My.Resources.ZENLEVIK.EinstcboComPortText, My.Settings.ComPort)
        chkAusdruckAmEnde.Checked = My.Settings.AusdruckAmEnde
        AusDruckCState = My.Settings.AusdruckAmEnde
        txtSpeicherPfad.Text = My.Settings.SpeicherPfad
        ' A stored interval of 0 is shown as "30", so saving unchanged writes 30.
        cboSpeicherIntervall.Text = IIf(My.Settings.SpeicherIntervall = 0, "30", My.Settings.SpeicherIntervall)
        ' A port found earlier by the automatic search stays locked until the user runs the search
        ' again and answers No or nothing is found.
        cboComPort.Enabled = Not My.Settings.AutoComPort
        'Drucker
        Dim oPrintDocument As New PrintDocument()
        Dim StandardDrucker As String = ""
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            cboDrucker.Items.Add(strPrinter)
            ' A new PrintDocument starts on the system default printer, so this picks that
            ' printer's name if it is installed.
            If oPrintDocument.PrinterSettings.PrinterName = strPrinter Then StandardDrucker = strPrinter
        Next
        ' An empty stored printer falls back to the default, or to "" when no installed printer
        ' matched.
        cboDrucker.Text = IIf(IsNothing(My.Settings.Drucker) Or My.Settings.Drucker = "", StandardDrucker, My.Settings.Drucker)
        If IsNothing(My.Settings.GrafikFormat) = False Then cboGrafikFormat.Text = My.Settings.GrafikFormat
        chkAbbruchBeiDeltaT.Checked = My.Settings.AbbruchBeiDeltaT
        DeltaTAbbruchCState = My.Settings.AbbruchBeiDeltaT
        chkSystemStart.Checked = My.Settings.SystemStart
        SystemStartCState = My.Settings.SystemStart
        chkEinzelInstanz.Checked = My.Settings.EinzelInstanz
        ' The title can only be edited when several instances are allowed.
        txtTitel.Enabled = Not chkEinzelInstanz.Checked
        lblTitel.Enabled = Not chkEinzelInstanz.Checked
        txtTitel.Text = My.Settings.AnwendungsTitel
        chkAutoUpdate.Enabled = My.Settings.UpdateIntervall > 0
        btnInternetTest.Enabled = My.Settings.UpdateIntervall > 0
        chkAutoUpdate.Checked = My.Settings.AutoUpdate
        ' These three lines run after the UpdateIntervall checks, so an update interval of 0 always
        ' unticks and disables auto update and disables the internet test.
        If My.Settings.UpdateIntervall = 0 Then chkAutoUpdate.Checked = False
        If My.Settings.UpdateIntervall = 0 Then chkAutoUpdate.Enabled = False
        If My.Settings.UpdateIntervall = 0 Then btnInternetTest.Enabled = False
        'wenn ein Kanal aktiviert ist, kann das Speicherintervall nicht verändert werden 08.01.2019
        If My.Settings.AktiveKanäle > 0 Then cboSpeicherIntervall.Enabled = False
        numLaborTemp.Value = My.Settings.LaborTemp
        ' This snapshot is compared on saving to tell whether the user edited the title.
        titelText = txtTitel.Text
        ' TextAnzeige runs after the settings are applied, so its combo text replaces the one set
        ' above.
        TextAnzeige()
        ' From here on, control changes mark the form as changed.
        geLaden = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets the captions from the resources; the delta-T checkbox puts the TempDifferenz setting
    ''' between two resource texts, so with 5 the number 5 stands between them.
    ''' </summary>
    Private Sub TextAnzeige()
        'Text
        Text = My.Resources.ZENLEVIK.SetupText
        lblSchnittStelle.Text = My.Resources.ZENLEVIK.SetupLBLSchnittStelle
        cboComPort.Text = IIf(My.Settings.ComPort = "", My.Resources.ZENLEVIK.SetupCBOComPort, My.Settings.ComPort)
        chkAusdruckAmEnde.Text = My.Resources.ZENLEVIK.SetupCHKAusdruckAmEnde
        lblSpeicherPfad.Text = My.Resources.ZENLEVIK.SetupLBLSpeicherPfad
        btnPfadÄndern.Text = My.Resources.ZENLEVIK.SetupBTNPfadÄndern
        lblSpeicherIntervall.Text = My.Resources.ZENLEVIK.SetupLBLSpeicherINtervall
        btnAutoInterface.Text = My.Resources.ZENLEVIK.SetupCHKAutoInterface
        lblDrucker.Text = My.Resources.ZENLEVIK.SetupLBLDrucker
        lblGrafikFormat.Text = My.Resources.ZENLEVIK.SetupLBLGrafikFormat
        chkAbbruchBeiDeltaT.Text = My.Resources.ZENLEVIK.SetupChkAbbruchBeiDeltaTText1 & My.Settings.TempDifferenz & My.Resources.ZENLEVIK.SetupChkAbbruchBeiDeltaTText2
        chkSystemStart.Text = My.Resources.ZENLEVIK.SetupCHKSystemStart
        chkAutoUpdate.Text = My.Resources.ZENLEVIK.SetupChkAutoUpdate
        btnSpeichern.Text = My.Resources.ZENLEVIK.SetupBTNSpeichern
        btnAbbrechen.Text = My.Resources.ZENLEVIK.SetupBTNAbbrechen
    End Sub

    ''' <summary>
    ''' Points the help provider at a .chm in the executable's folder named after the Sprache
    ''' setting, for example "de.chm" for "de".
    ''' </summary>
    Private Sub HilfeEinstellungen()
        Dim fInfo As New FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        SetupHilfe.HelpNamespace = fInfo.DirectoryName & "\" & My.Settings.Sprache & ".chm"
    End Sub

    Private Sub btnAbbrechen_Click(sender As Object, e As EventArgs) Handles btnAbbrechen.Click
        ' Only a changed form asks; No keeps the dialog open.
        If geändert = True Then
            If MessageBox.Show(My.Resources.ZENLEVIK.EinstAbbrechenHinweis1 & vbNewLine & My.Resources.ZENLEVIK.EinstAbbrechenHinweis2, My.Resources.ZENLEVIK.EinstAbbrechenCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Me.Close()
        ' Both closing paths, cancel and save, return to the overview as an MDI child of
        ' frmHintergrund.
        frmÜbersicht.MdiParent = frmHintergrund
        frmÜbersicht.Show()
    End Sub

    Private Sub txtSpeicherPfad_TextChanged(sender As Object, e As EventArgs) Handles txtSpeicherPfad.TextChanged
        If geLaden = False Then Exit Sub
        geändert = True
    End Sub

    Private Sub btnPfadÄndern_Click(sender As Object, e As EventArgs) Handles btnPfadÄndern.Click
        If dlgSpeicherPfad.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Setting the text fires txtSpeicherPfad_TextChanged, which marks the form as changed.
            txtSpeicherPfad.Text = dlgSpeicherPfad.SelectedPath
        End If
    End Sub

    Private Sub btnSpeichern_Click(sender As Object, e As EventArgs) Handles btnSpeichern.Click
        Dim Titel As String
        'Check ob Titel unter Einzelinstanz vorhanden ist
        If chkEinzelInstanz.Checked = False And txtTitel.Text = "" Then
            Dim strZ As String = InputBox(My.Resources.ZENLEVIK.SetupEinzelInstanz, My.Resources.ZENLEVIK.SetupAnwTitel)
            If strZ = "" Or IsNothing(strZ) Then Exit Sub
            txtTitel.Text = strZ
            Application.DoEvents()
        End If
        'Anwendungstitel
        Titel = My.Settings.AnwendungsTitel
        ' Text unchanged since loading keeps the stored title; an edited text replaces it.
        My.Settings.AnwendungsTitel = IIf(txtTitel.Text = titelText, Titel, txtTitel.Text)
        If chkEinzelInstanz.Checked Then My.Settings.AnwendungsTitel = ""
        My.Settings.ComPort = IIf(cboComPort.Text = "" Or cboComPort.Text = My.Resources.ZENLEVIK.EinstcboComPortText, "COM1", cboComPort.Text)
        ' The combo is disabled only after a successful auto search, so this stores whether auto
        ' detection applies. Load reverses it.
        My.Settings.AutoComPort = Not cboComPort.Enabled
        My.Settings.SpeicherPfad = txtSpeicherPfad.Text
        ' If the path is empty or invalid, Create throws, and CInt throws on non-numeric text typed
        ' into the combo (for example, "60" gives 60). The error is shown and the settings are read
        ' back as saved. The setup stays open, except as the first start's dialog, which Speichern
        ' closes with OK (its DialogResult), so that start goes on with the saved settings.
        Try
            If Not IO.Directory.Exists(txtSpeicherPfad.Text) Then
                Dim DirInfo As DirectoryInfo = New IO.DirectoryInfo(txtSpeicherPfad.Text)
                DirInfo.Create()
            End If
            My.Settings.SpeicherIntervall = CInt(cboSpeicherIntervall.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.ZENLEVIK.SetupText, MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Settings.Reload()
            Exit Sub
        End Try
        ' NeuStart is cleared only once path and interval were accepted.
        My.Settings.NeuStart = False
        My.Settings.AusdruckAmEnde = chkAusdruckAmEnde.Checked
        My.Settings.Drucker = cboDrucker.Text
        My.Settings.GrafikFormat = cboGrafikFormat.Text
        My.Settings.AbbruchBeiDeltaT = chkAbbruchBeiDeltaT.Checked
        My.Settings.SystemStart = chkSystemStart.Checked
        My.Settings.EinzelInstanz = chkEinzelInstanz.Checked
        My.Settings.AnwendungsTitel = txtTitel.Text
        My.Settings.AutoUpdate = chkAutoUpdate.Checked
        ' Writes the Run entry to match the checkbox before the settings are saved.
        LoadOnStartup(chkSystemStart.Checked)
        My.Settings.LaborTemp = numLaborTemp.Value
        My.Settings.Save()
        Me.Close()
        ' Settings are already saved, so after the message End stops the process and the new
        ' instance mode applies on the next start.
        If instanzÄnderung Then MessageBox.Show(My.Resources.ZENLEVIK.SetupReStartMultiInstanz)
        If instanzÄnderung Then End
        frmÜbersicht.MdiParent = frmHintergrund
        frmÜbersicht.Show()
    End Sub

    Private Sub cboComPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComPort.SelectedIndexChanged
        If geLaden = False Then Exit Sub
        ' Only picking a list entry (index 0 or more) marks the form as changed; typed text leaves
        ' SelectedIndex at -1.
        If sender.SelectedIndex > -1 Then geändert = True
    End Sub

    Private Sub btnAutoInterface_Click(sender As Object, e As EventArgs) Handles btnAutoInterface.Click
        SucheComPort()
    End Sub

    ''' <summary>
    ''' Public, so the search can be started from outside this form as well as from
    ''' btnAutoInterface.
    ''' </summary>
    Public Sub SucheComPort()
        Dim result As DialogResult = _
          MessageBox.Show(My.Resources.ZENLEVIK.SetupAutoComText1 & vbNewLine & vbNewLine & My.Resources.ZENLEVIK.SetupAutoComText2, My.Resources.ZENLEVIK.SetupAutoComCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.No Then
            cboComPort.Enabled = True
            Exit Sub
        End If
        Me.Cursor = Cursors.AppStarting
        Dim portnames As String() = SerialPort.GetPortNames()
        Array.Sort(portnames)

        ' Unlike frmSetup_Load, this loop does not add ports to the combo list; it only looks for
        ' the responding port.
        For Each portname As String In portnames
            Try
                With SerialPort1
                    .PortName = portname
                    .ReadTimeout = 500
                    .Open()
                    .Write("(xy)")
                    ' etwas warten, bis die Antwort verarbeitet wurde. 
                    System.Threading.Thread.Sleep(50)
                    Dim answer As String = .ReadExisting()
                    If answer = "ERROR" Then
                        SchnittStelle = portname
                    End If
                End With
            Catch ex As Exception
            Finally
                SerialPort1.Close()
            End Try
        Next
        ' SchnittStelle is not cleared before the loop, so a port found during load or an earlier
        ' search also counts here.
        If SchnittStelle = "" Then
            MessageBox.Show(My.Resources.ZENLEVIK.SetupAutoComErrorText, My.Resources.ZENLEVIK.SetupAutoComErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboComPort.Enabled = True
            ' Saving an empty combo stores "COM1".
            cboComPort.Text = ""
        Else
            cboComPort.Text = SchnittStelle
            ' The disabled combo is what Speichern stores as AutoComPort = True.
            cboComPort.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub chkAusdruckAmEnde_CheckedChanged(sender As Object, e As EventArgs) Handles chkAusdruckAmEnde.CheckedChanged
        If geLaden = False Then Exit Sub
        ' The flag is only set, so an earlier change still counts when this box returns to its
        ' loaded state.
        If chkAusdruckAmEnde.Checked <> AusDruckCState Then geändert = True
    End Sub

    Private Sub chkAbbruchBeiDeltaT_CheckedChanged(sender As Object, e As EventArgs) Handles chkAbbruchBeiDeltaT.CheckedChanged
        If geLaden = False Then Exit Sub
        ' Same rule as chkAusdruckAmEnde: only set, never cleared.
        If chkAbbruchBeiDeltaT.Checked <> DeltaTAbbruchCState Then geändert = True
    End Sub

    ''' <summary>
    ''' This also fires for chkAutoUpdate, which is compared with its stored setting.
    ''' </summary>
    Private Sub chkSystemStart_CheckedChanged(sender As Object, e As EventArgs) Handles chkSystemStart.CheckedChanged, chkAutoUpdate.CheckedChanged
        If geLaden = False Then Exit Sub
        ' AutoUpdate is compared with the stored setting directly, since it has no snapshot field.
        If chkSystemStart.Checked <> SystemStartCState Or chkAutoUpdate.Checked <> My.Settings.AutoUpdate Then geändert = True
    End Sub

    Private Sub btnInternetTest_Click(sender As Object, e As EventArgs) Handles btnInternetTest.Click
        ' The result stays on the button until the form is closed.
        If glob_TestInternetVerbindung() Then
            btnInternetTest.Text = "OK!"
            btnInternetTest.ForeColor = Color.DarkGreen
        Else
            btnInternetTest.Text = "Error!"
            btnInternetTest.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Creates a .lnk through the Shell. For example, "C:\x\ZENLEVIK.lnk" splits into dir "C:\x" and
    ''' file "ZENLEVIK.lnk". A path without "\" throws in Substring and returns False.
    ''' </summary>
    Public Function CreateShortcut(sLinkFile As String, sTargetFile As String, Optional sArguments As String = "", Optional sDescription As String = "", Optional sWorkingDir As String = "") As Boolean
        Try
            Dim oShell As New Shell32.Shell
            Dim oFolder As Folder
            Dim oLink As ShellLinkObject
            Dim file As String
            Dim dir As String
            dir = sLinkFile.Substring(0, sLinkFile.LastIndexOf("\"))
            file = sLinkFile.Substring(sLinkFile.LastIndexOf("\") + 1)
            Dim intFileNumber As Short = FreeFile()
            ' Output mode creates an empty file (or empties an existing one) so the Shell folder
            ' has an item whose link can be filled in.
            FileOpen(intFileNumber, sLinkFile, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            FileClose(intFileNumber)
            oFolder = oShell.NameSpace(dir)
            ' GetLink reads that item as a shortcut; Save below writes the link data into the same
            ' file.
            oLink = oFolder.Items().Item(file).GetLink
            With oLink
                If sArguments.Length > 0 Then .Arguments = sArguments
                If sDescription.Length > 0 Then .Description = sDescription
                If sWorkingDir.Length > 0 Then .WorkingDirectory = sWorkingDir
                .Path = sTargetFile
                .Save()
            End With
            oLink = Nothing
            oFolder = Nothing
            oShell = Nothing
            Return True
        Catch ex As Exception
            ' On any failure the file at sLinkFile is deleted, whether it was just created or
            ' existed before.
            If System.IO.File.Exists(sLinkFile) Then Kill(sLinkFile)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This writes the value "ZENLEVIK" under the current user's Run key. Disabling stores an empty
    ''' string instead of deleting the value.
    ''' </summary>
    Public Sub LoadOnStartup(ByVal DoOrNot As Boolean)
        Dim RegKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        If DoOrNot = True Then
            ' The stored command is the executable path built from the application folder and
            ' assembly name plus ".exe".
            My.Computer.Registry.SetValue(RegKey, "ZENLEVIK", My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar & My.Application.Info.AssemblyName & ".exe")
        Else
            My.Computer.Registry.SetValue(RegKey, "ZENLEVIK", "")
        End If
    End Sub

    Private Sub logData(ByVal text As String)
        If File.Exists(logFile) = False Then
            ' Dispose closes the handle from File.Create so the StreamWriter can open the file;
            ' only the write below is inside the Try, so errors from Exists or Create reach the
            ' caller.
            File.Create(logFile).Dispose()
        End If
        Try
            Dim writer As StreamWriter = New StreamWriter(logFile, True)
            writer.WriteLine(text)
            writer.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TopMostTimer_Tick(sender As Object, e As EventArgs)
        TopMostZähler += 1
        ' Ticks one to three keep the form on top; the fourth stops the timer and releases
        ' TopMost.
        If TopMostZähler > 3 Then
            TopMost = False
            TopMostTimer.Stop()
        End If
    End Sub

    Private Sub cboDrucker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDrucker.SelectedIndexChanged
        If geLaden = False Then Exit Sub
        If sender.SelectedIndex > -1 Then geändert = True
    End Sub

    Private Sub frmSetup_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        ' ModifierKeys must equal Control alone, so Ctrl+Shift+double-click does not open
        ' frmSpezial.
        If Control.ModifierKeys = Keys.Control Then frmSpezial.Show()
    End Sub

    Private Sub chkEinzelInstanz_CheckedChanged(sender As Object, e As EventArgs) Handles chkEinzelInstanz.CheckedChanged
        If geLaden = False Then Exit Sub
        ' Single-instance mode uses no title, so ticking clears it; unticking leaves the box empty
        ' for a new title.
        If chkEinzelInstanz.Checked Then txtTitel.Text = ""
        txtTitel.Enabled = Not chkEinzelInstanz.Checked
        lblTitel.Enabled = Not chkEinzelInstanz.Checked
        ' Set on every toggle, even back to the loaded state, so saving then still ends the
        ' application.
        instanzÄnderung = True
        Exit Sub
    End Sub

End Class
