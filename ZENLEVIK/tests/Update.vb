Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports ZENLEVIK
Imports ZENLEVIK_Update

''' <summary>
''' The update round trip: the update server stand-in (stubs/updateserver.sh) serves a folder of the test's own,
''' ZENLEVIK checks and downloads through its menu, timer, toolbar and setup, ZENLEVIK_Update replaces the program.
''' Running version in the tests: the assembly version (no manifest beside the test's ZENLEVIK.exe).
''' </summary>
Public Class Update
    Implements IDisposable

    ''' <summary>
    ''' Downloads land in the "upd" subfolder of the folder that holds the program assembly.
    ''' </summary>
    Private ReadOnly exeOrdner As String = Path.GetDirectoryName(GetType(frmHintergrund).Assembly.Location)
    Private ReadOnly aktuell As String = GetType(frmHintergrund).Assembly.GetName().Version.ToString()
    ''' <summary>
    ''' Each test gets its own server folder, because xUnit makes a new instance of the class, and
    ''' so runs the constructor and Dispose, for each test.
    ''' </summary>
    Private ReadOnly serverOrdner As String = Path.Combine(Path.GetTempPath(), "zenlevik-upd-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As Process

    Public Sub New()
        Directory.CreateDirectory(serverOrdner)
        Dim frei As New TcpListener(IPAddress.Loopback, 0)
        frei.Start()
        Dim port As Integer = CType(frei.LocalEndpoint, IPEndPoint).Port
        frei.Stop()
        server = Process.Start(Wurzel & "/stubs/updateserver.sh", port & " " & serverOrdner)
        ' Tries a connection up to 50 times, 100 ms apart, so about 5 seconds. After the last
        ' failure the constructor goes on without error, and the tests then fail on their own
        ' requests.
        For i As Integer = 1 To 50
            Try
                Using verbindung As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Grundeinstellungen()
        Einstellungen.UpdateServer = "http://127.0.0.1:" & port & "/"
    End Sub

    ''' <summary>
    ''' Besides stopping the server and removing its folder, it empties "upd" so that files
    ''' downloaded by one test do not show up in the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        Directory.Delete(serverOrdner, True)
        ' Heruntergeladen creates "upd" when it is missing, so this loop also works when nothing
        ' was downloaded.
        For Each datei As String In Heruntergeladen()
            File.Delete(Path.Combine(exeOrdner, "upd", datei))
        Next
    End Sub

    ''' <summary>
    ''' The same text is written to the server and compared with the downloaded copy, so the
    ''' download must keep it byte for byte.
    ''' </summary>
    Private Shared Function Manifest(ByVal version As String) As String
        Return "<asmv1:assembly xmlns:asmv1=""urn:schemas-microsoft-com:asm.v1""><asmv1:assemblyIdentity name=""ZENLEVIK.exe"" version=""" & version & """ type=""win32"" /></asmv1:assembly>"
    End Function

    ''' <summary>Puts a version on the stand-in: its manifest, version.txt (no line end) and a ZENLEVIK.exe.</summary>
    Private Sub AufDemServer(ByVal version As String, Optional ByVal versionTxt As String = Nothing)
        File.WriteAllText(Path.Combine(serverOrdner, "ZENLEVIK.exe.manifest"), Manifest(version))
        File.WriteAllText(Path.Combine(serverOrdner, "version.txt"), If(versionTxt, version))
        File.WriteAllText(Path.Combine(serverOrdner, "ZENLEVIK.exe"), "ZENLEVIK " & version)
    End Sub

    ''' <summary>The "!" item and its separator start hidden (as the layout has them).</summary>
    Private Function Hauptfenster() As frmHintergrund
        ' The "!" item and its separator are hidden after the window opens, so a test sees them
        ' only when the update code shows them.
        Dim haupt As frmHintergrund = Programm.Hauptfenster()
        Ausführen(Sub()
                      haupt.tsmUpdateVerfügbar.Visible = False
                      haupt.tsmSepUpdateVerfügbar.Visible = False
                  End Sub)
        Return haupt
    End Function

    Private Function Heruntergeladen() As String()
        Directory.CreateDirectory(Path.Combine(exeOrdner, "upd"))
        ' File names are sorted so tests can compare with a fixed array. "[Update]ZENLEVIK.exe" is
        ' a prefix of "[Update]ZENLEVIK.exe.manifest", so it always comes first.
        Return Directory.GetFiles(Path.Combine(exeOrdner, "upd")).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d).ToArray()
    End Function

    ''' <summary>
    ''' Runs the action while musterfirma.example does not resolve, or resolves to the given address, so
    ''' the program's ping fails.
    ''' </summary>
    Private Shared Sub OhnePing(ByVal aktion As Action, Optional ByVal adresse As String = Nothing)
        ' Needs write access to /etc/hosts. The original text is restored in Finally, even when
        ' the action throws.
        Dim hosts As String = File.ReadAllText("/etc/hosts")
        Try
            ' Drops every line that names the ping host. When an address is given, it appends one
            ' line mapping the host to that address.
            File.WriteAllText("/etc/hosts", String.Join(vbLf, hosts.Split(CChar(vbLf)).Where(Function(z) Not z.Contains("musterfirma.example"))) & If(adresse Is Nothing, "", vbLf & adresse & " musterfirma.example" & vbLf))
            aktion()
        Finally
            File.WriteAllText("/etc/hosts", hosts)
        End Try
    End Sub

    ''' <summary>Runs the action on the form thread in the given culture.</summary>
    Private Shared Sub InKultur(ByVal name As String, ByVal aktion As Action)
        ' The previous culture is put back in Finally, so a failing assertion cannot leave the
        ' form thread in another culture.
        Ausführen(Sub()
                      Dim kultur As Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
                      Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
                      Try
                          aktion()
                      Finally
                          Thread.CurrentThread.CurrentCulture = kultur
                      End Try
                  End Sub)
    End Sub

    ''' <summary>The processes whose command line names the given file.</summary>
    Private Shared Function Prozesse(ByVal datei As String) As List(Of Process)
        Return Process.GetProcesses().Where(Function(p)
                                                Try
                                                    ' /proc/<id>/cmdline holds the arguments separated
                                                    ' by NUL characters, so the file must equal one
                                                    ' whole argument. Processes that ended or cannot be
                                                    ' read count as not matching.
                                                    Return File.ReadAllText("/proc/" & p.Id & "/cmdline").Split(ChrW(0)).Contains(datei)
                                                Catch ex As Exception
                                                    Return False
                                                End Try
                                            End Function).ToList()
    End Function

    ''' <summary>
    ''' The menu check runs to its end inside PerformClick, so both files are already in "upd" when
    ''' the click returns. Each file gets the "[Update]" prefix, and the exe and manifest must match
    ''' what the server holds.
    ''' </summary>
    <Fact>
    Public Sub HilfeUpdate_LädtNeuereRevisionHerunterUndZeigtAusrufezeichen()
        AufDemServer("1.0.0.1")
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub() haupt.mnuUpdate.PerformClick())
        Assert.Equal({"[Update]ZENLEVIK.exe", "[Update]ZENLEVIK.exe.manifest"}, Heruntergeladen())
        Assert.Equal("ZENLEVIK 1.0.0.1", File.ReadAllText(Path.Combine(exeOrdner, "upd", "[Update]ZENLEVIK.exe")))
        Assert.Equal(Manifest("1.0.0.1"), File.ReadAllText(Path.Combine(exeOrdner, "upd", "[Update]ZENLEVIK.exe.manifest")))
        Ausführen(Sub()
                      Assert.True(haupt.tsmUpdateVerfügbar.Visible)
                      Assert.True(haupt.tsmSepUpdateVerfügbar.Visible)
                      Assert.StartsWith("Ein neues Update ist verfügbar und wurde bereits heruntergeladen!", haupt.tsmUpdateVerfügbar.ToolTipText)
                      Assert.Contains("aktuelle Version: " & aktuell & "   -   Version auf dem Server: 1.0.0.1", haupt.tsmUpdateVerfügbar.ToolTipText)
                      ' Besides the "!" item, the overview's info line turns red and announces the
                      ' update.
                      Assert.Equal(Color.Red, Formulare.frmÜbersicht.txtAktuell.ForeColor)
                      Assert.StartsWith("Ein neues Programm- Update ist verfügbar.", Formulare.frmÜbersicht.txtAktuell.Text)
                  End Sub)
    End Sub

    ''' <summary>
    ''' With the running version on the server, neither the menu nor a direct prüfeUpdate does
    ''' anything. With a newer version but no ping, the menu still downloads nothing and the "!"
    ''' stays hidden.
    ''' </summary>
    <Fact>
    Public Sub KeinNeueresUpdateOderKeinPing_LässtAllesWieEsIst()
        AufDemServer(aktuell)
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub()
                      haupt.mnuUpdate.PerformClick()
                      haupt.prüfeUpdate()
                  End Sub)
        AufDemServer("1.0.0.1")
        OhnePing(Sub() Ausführen(Sub() haupt.mnuUpdate.PerformClick()))
        Assert.Empty(Heruntergeladen())
        Ausführen(Sub() Assert.False(haupt.tsmUpdateVerfügbar.Visible))
    End Sub

    <Fact>
    Public Sub UmEinsUhrFünf_VersuchtUpdateUndPrüftVersionTxt()
        ' The manifest carries the running version while version.txt names 1.0.0.1.
        AufDemServer(aktuell, "1.0.0.1")
        Einstellungen.Upd_2020 = False
        Einstellungen.AutoUpdate = True
        Einstellungen.UpdateIntervall = 1
        Dim haupt As frmHintergrund = Hauptfenster()
        ' A time zone of the test's own puts the clock at 01:05 with a tick whose second ends in 0 still ahead.
        Dim utc As Date = Date.UtcNow
        If utc.Second >= 45 Then utc = utc.AddMinutes(1)
        ' Minutes to add to UTC so the local clock reads 01:05. At 14:20 UTC: (65 - 860) mod 1440
        ' = 645, a zone of +10:45, and 14:20 + 10:45 = 01:05. At 01:50 UTC: 1395 is over 720, so
        ' it becomes -45, a zone of -0:45.
        Dim versatz As Integer = ((65 - utc.Hour * 60 - utc.Minute) Mod 1440 + 1440) Mod 1440
        If versatz > 720 Then versatz -= 1440
        Dim zone As String = Path.Combine(serverOrdner, "Pruefzone")
        ' A zic source line with the zone name, its offset as H:MM with a sign when negative, no
        ' rules ("-") and an abbreviation. zic compiles it into a file named Pruefzone inside the
        ' server folder.
        File.WriteAllText(zone & ".txt", String.Format("Zone Pruefzone {0}{1}:{2:00} - PRZ" & vbLf, If(versatz < 0, "-", ""), Math.Abs(versatz) \ 60, Math.Abs(versatz) Mod 60))
        Process.Start("zic", "-d " & serverOrdner & " " & zone & ".txt").WaitForExit()
        Dim tz As String = Environment.GetEnvironmentVariable("TZ")
        Try
            ' TZ is set to the compiled file's path. ClearCachedData makes .NET read the local
            ' zone again.
            Environment.SetEnvironmentVariable("TZ", zone)
            TimeZoneInfo.ClearCachedData()
            ' Waits up to 75 seconds, polling every 200 ms, for the timer to show the "!".
            Dim ende As Date = Date.UtcNow.AddSeconds(75)
            While Not Ausführen(Function() haupt.tsmUpdateVerfügbar.Visible) AndAlso Date.UtcNow < ende
                Warten(200)
            End While
            ' Checked while TZ still names the test zone, since the attempt time is a local time.
            Assert.Equal("01:05", Format(Einstellungen.letzterUpdateVersuch, "HH:mm"))
        Finally
            ' TZ and the cached zone are restored even on failure, so later tests run in the
            ' machine's own zone.
            Environment.SetEnvironmentVariable("TZ", tz)
            TimeZoneInfo.ClearCachedData()
        End Try
        Ausführen(Sub()
                      Assert.True(haupt.tsmUpdateVerfügbar.Visible)
                      ' The notice lacks "bereits heruntergeladen" and "upd" stays empty, although
                      ' version.txt names 1.0.0.1.
                      Assert.StartsWith("Ein neues Update ist verfügbar!", haupt.tsmUpdateVerfügbar.ToolTipText)
                      Assert.Contains("aktuelle Version: " & aktuell & "   -   Version auf dem Server: 1.0.0.1", haupt.tsmUpdateVerfügbar.ToolTipText)
                  End Sub)
        Assert.Empty(Heruntergeladen())
        ' The log must end with LadeUpdate followed by prüfeUpdate, in that order.
        Dim protokoll As String() = File.ReadAllLines(Globale.logFile)
        Assert.EndsWith(" - LadeUpdate", protokoll(protokoll.Length - 2))
        Assert.EndsWith(" - prüfeUpdate", protokoll(protokoll.Length - 1))
    End Sub

    <Fact>
    Public Sub DoppelklickAufAusrufezeichen_StartetZENLEVIK_Update()
        Dim haupt As frmHintergrund = Hauptfenster()
        ' Globale.pfad decides where the updater is started from. It is pointed at the test
        ' build's folder and restored in Finally.
        Dim startPfad As String = Globale.pfad
        Globale.pfad = exeOrdner
        Try
            Ausführen(Sub()
                          haupt.tsmUpdateVerfügbar.Visible = True
                          ' The double-click is raised through the TextBox's non-public
                          ' OnDoubleClick, which Aufrufen reaches by reflection.
                          Aufrufen(haupt.tsmUpdateVerfügbar.TextBox, "OnDoubleClick", EventArgs.Empty)
                          Assert.False(haupt.tsmUpdateVerfügbar.Visible)
                      End Sub)
        Finally
            Globale.pfad = startPfad
        End Try
        Assert.EndsWith(" - Update gestartet - alte Version: " & aktuell, File.ReadAllLines(Globale.logFile).Last())
        ' The attempt time is set to the moment of the double-click, within the last minute.
        Assert.InRange(Einstellungen.letzterUpdateVersuch, Now.AddMinutes(-1), Now)
        ' ZENLEVIK_Update comes up and stays (with a wrong start path it ends at once, for want of its configuration).
        Warten(4000)
        ' Exactly one process must have the updater's full path as an argument. It is killed
        ' because it would otherwise keep running.
        Dim updater As List(Of Process) = Prozesse(Path.Combine(exeOrdner, "ZENLEVIK_Update.exe"))
        Assert.Single(updater)
        Assert.False(updater(0).HasExited)
        updater(0).Kill()
    End Sub

    <Fact>
    Public Sub ZENLEVIK_Update_Start_ErsetztProgrammUndStartetEsNeu()
        ' The running ZENLEVIK: a process of that name (a copy of sleep). Start ends the first process of that
        ' name it meets, so none other may run.
        Assert.Empty(Process.GetProcessesByName("ZENLEVIK"))
        Dim schläfer As String = Path.Combine(serverOrdner, "ZENLEVIK")
        ' A copy of sleep named ZENLEVIK gives a process with the program's name that lives for 60
        ' seconds.
        File.Copy("/bin/sleep", schläfer)
        Dim alt As Process = Process.Start(schläfer, "60")
        Dim exe As String = Path.Combine(exeOrdner, "ZENLEVIK.exe")
        ' Called here only to create the "upd" folder.
        Heruntergeladen()
        ' The real exe is copied in as the downloaded update, with a manifest claiming 1.0.0.1.
        File.Copy(exe, Path.Combine(exeOrdner, "upd", "[Update]ZENLEVIK.exe"))
        File.WriteAllText(Path.Combine(exeOrdner, "upd", "[Update]ZENLEVIK.exe.manifest"), Manifest("1.0.0.1"))
        Dim neu As New List(Of Process)
        Try
            InKultur("de-DE", Sub()
                                  Using updater As New frmZENLEVIK_AutoUpdate
                                      updater.Show()
                                      updater.btnStart.PerformClick()
                                      Assert.Equal("Bitte haben Sie einen Moment Geduld während das Update durchgeführt wird.", updater.lblAnzeige.Text)
                                  End Using
                              End Sub)
            ' ZENLEVIK.exe as started again, ended before it comes up
            For i As Integer = 1 To 50
                neu = Prozesse(exe)
                If neu.Count > 0 Then Exit For
                Thread.Sleep(100)
            Next
            neu.ForEach(Sub(p) p.Kill())
            ' The sleeper must have ended, "upd" must be empty, the manifest beside the exe must
            ' be the new one, and update.txt must have been written for the next start.
            Assert.True(alt.HasExited)
            Assert.Single(neu)
            Assert.Empty(Heruntergeladen())
            Assert.Equal(Manifest("1.0.0.1"), File.ReadAllText(exe & ".manifest"))
            Assert.True(File.Exists(Path.Combine(exeOrdner, "update.txt")))
            ' The program started again shows the success line once, with the new version.
            Hauptfenster()
            Ausführen(Sub() Assert.Equal("Udate erfolgreich. Aktuelle Version: 1.0.0.1", Formulare.frmÜbersicht.txtAktuell.Text))
            Assert.False(File.Exists(Path.Combine(exeOrdner, "update.txt")))
        Finally
            ' The manifest and update.txt are removed in Finally, so other tests again see the
            ' assembly version and no success line.
            If Not alt.HasExited Then alt.Kill()
            File.Delete(exe & ".manifest")
            File.Delete(Path.Combine(exeOrdner, "update.txt"))
        End Try
    End Sub

    <Fact>
    Public Sub ZENLEVIK_Update_TextFolgtDerKultur()
        ' en-EN, the fourth culture the code names, does not exist under Mono (CultureNotFoundException).
        Dim designer As String = "Klicken Sie ""Start"", um den Updatevorgang zu starten."
        ' it-IT gets the same text as de-DE.
        For Each paar In {("de-DE", designer), ("fr-FR", "Cliquez sur ""Start"" pour lancer l'actualisation."),
                          ("es-ES", "Haga clic en ""Start"" para iniciar la actualización."), ("it-IT", designer)}
            InKultur(paar.Item1, Sub()
                                     Using updater As New frmZENLEVIK_AutoUpdate
                                         updater.Show()
                                         Assert.Equal(paar.Item2, updater.lblAnzeige.Text)
                                     End Using
                                 End Sub)
        Next
    End Sub

    <Fact>
    Public Sub Setup_Internettest_OKMitPingErrorOhne()
        Einstellungen.UpdateIntervall = 1
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub()
                      ' The toolbar's options item opens the setup form, whose internet test
                      ' button shows its result as text and colour.
                      haupt.tsmOptionen.PerformClick()
                      Formulare.frmSetup.btnInternetTest.PerformClick()
                      Assert.Equal("OK!", Formulare.frmSetup.btnInternetTest.Text)
                      Assert.Equal(Color.DarkGreen, Formulare.frmSetup.btnInternetTest.ForeColor)
                  End Sub)
        OhnePing(Sub() Ausführen(Sub() Formulare.frmSetup.btnInternetTest.PerformClick()))
        Ausführen(Sub()
                      Assert.Equal("Error!", Formulare.frmSetup.btnInternetTest.Text)
                      Assert.Equal(Color.Red, Formulare.frmSetup.btnInternetTest.ForeColor)
                      ' A click after the hosts file is restored shows "OK!" again.
                      Formulare.frmSetup.btnInternetTest.PerformClick()
                      Assert.Equal("OK!", Formulare.frmSetup.btnInternetTest.Text)
                  End Sub)
        ' the name resolves, but no answer comes (an address that is never routed)
        OhnePing(Sub() Ausführen(Sub() Formulare.frmSetup.btnInternetTest.PerformClick()), "240.0.0.1")
        Ausführen(Sub() Assert.Equal("Error!", Formulare.frmSetup.btnInternetTest.Text))
    End Sub
End Class
