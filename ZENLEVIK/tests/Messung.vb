Imports System.IO
Imports ZENLEVIK
Imports Texte = ZENLEVIK.My.Resources.ZENLEVIK

''' <summary>
''' The measuring jobs of the overview against the logger stand-in (stubs/logger.sh) on a link of
''' these tests' own, with readings the tests write into its values file. The overview's clock
''' (tmrZeit) is stopped, so that reading, saving and the automatic end run when a test drives them.
''' </summary>
Public Class Messung
    Implements IDisposable

    Private Const Port As String = "/dev/ttyUSB3"
    ''' <summary>
    ''' Second link, for a device that never answers. A socat pseudo-terminal running sleep is
    ''' started at it only in the test for a silent logger.
    ''' </summary>
    Private Const Stumm As String = "/dev/ttyUSB4"
    ''' <summary>
    ''' Readings file passed to logger.sh, one line per channel. Werte rewrites it between reads,
    ''' and Dispose deletes it.
    ''' </summary>
    Private ReadOnly werteDatei As String = Path.GetTempFileName()
    ''' <summary>
    ''' Keyed by link path, so Dispose can kill each device and remove its link. Adding a second
    ''' device on the same link would throw.
    ''' </summary>
    Private ReadOnly geräte As New Dictionary(Of String, Process)
    ''' <summary>
    ''' Log length when the test began. Protokoll skips this many characters, so lines from earlier
    ''' tests never satisfy a Contains check.
    ''' </summary>
    Private ReadOnly protokollVorher As Integer

    Public Sub New()
        Grundeinstellungen()
        Globale.ComPortError = False
        Einstellungen.ComPort = Port
        Einstellungen.ZeigeStartHinweis = False
        Einstellungen.Save()
        Werte(45.2, 38.0)
        Gerät(Port, "sh", Wurzel & "/stubs/logger.sh " & Port & " " & werteDatei)
        ' protokollVorher is still 0 here, so Protokoll returns the whole log and its length
        ' becomes the offset.
        protokollVorher = Protokoll().Length
    End Sub

    ''' <summary>
    ''' Also called directly by the test without a logger. Clearing the dictionary leaves no devices
    ''' for the later Dispose by xUnit, and deleting files that no longer exist does not throw.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each eintrag In geräte
            If Not eintrag.Value.HasExited Then eintrag.Value.Kill()
            ' Waits for the killed device to end before its link is deleted, so the next test's
            ' Gerät starts on a free path.
            eintrag.Value.WaitForExit()
            File.Delete(eintrag.Key)
        Next
        geräte.Clear()
        File.Delete(werteDatei)
        Aufräumen()
    End Sub

    ''' <summary>Deletes these tests' series files in the data folder.</summary>
    Private Sub Aufräumen()
        ' The stored folder may contain backslashes; they are turned into slashes to match the
        ' /dev style paths used here.
        Dim ordner As String = Einstellungen.SpeicherPfad.Replace("\", "/")
        If Not Directory.Exists(ordner) Then Exit Sub
        ' Only files named Mess-*.xls are deleted. Every sample name in these tests starts with
        ' "Mess-", so other series files in the folder stay.
        For Each datei As String In Directory.GetFiles(ordner, "Mess-*.xls")
            File.Delete(datei)
        Next
    End Sub

    ''' <summary>Starts a serial device on a pseudo-terminal linked at the port and waits for the link.</summary>
    Private Sub Gerät(ByVal link As String, ByVal programm As String, ByVal argumente As String)
        ' A stale link from an earlier run would satisfy the wait below at once, before the new
        ' device had linked.
        File.Delete(link)
        geräte.Add(link, Process.Start(programm, argumente))
        ' Polls 50 times at 100 ms, about five seconds. If the link never appears it returns
        ' without error, and the test then fails on the port instead.
        For i As Integer = 1 To 50
            If File.Exists(link) Then Exit Sub
            Threading.Thread.Sleep(100)
        Next
    End Sub

    ''' <summary>
    ''' Invariant culture keeps a dot as the decimal sign whatever the machine's culture. Fewer
    ''' values than channels leave the later channels with no line, as Werte(45.2) does for channel
    ''' 2.
    ''' </summary>
    Private Sub Werte(ParamArray kanäle() As Decimal)
        File.WriteAllLines(werteDatei, kanäle.Select(Function(w) w.ToString(Globalization.CultureInfo.InvariantCulture)))
    End Sub

    ''' <summary>The log lines written since the test began.</summary>
    Private Function Protokoll() As String
        Dim datei As String = Globale.logFile.Replace("\", "/")
        ' An absent log counts as empty, so a Contains check fails instead of throwing.
        Return If(File.Exists(datei), File.ReadAllText(datei).Substring(protokollVorher), "")
    End Function

    Private Function Reihe(ByVal name As String) As String()
        ' Reads a series by its sample name; File.ReadAllLines throws if the series file was never
        ' created.
        Return File.ReadAllLines(Einstellungen.SpeicherPfad.Replace("\", "/") & "/" & name & ".xls")
    End Function

    Private Shared Function Übersicht() As frmÜbersicht
        Return Formulare.frmÜbersicht
    End Function

    Private Shared Function Kanal(ByVal nummer As Integer, ByVal name As String) As Control
        ' Channel controls are named by their number, so Kanal(2, "txtAktTemp") looks up
        ' "txtAktTemp2" inside "pnlKanal2".
        Return Übersicht.pnlGesamt.Controls("pnlKanal" & nummer).Controls(name & nummer)
    End Function

    ''' <summary>
    ''' Raises the timer's tick handlers mal times without enabling the timer or waiting for its
    ''' interval. Every caller runs it inside Ausführen, on the form thread.
    ''' </summary>
    Private Shared Sub Ticken(ByVal uhr As Timer, Optional ByVal mal As Integer = 1)
        For i As Integer = 1 To mal
            Aufrufen(uhr, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>The main window with the overview, its clock stopped, and no series files of earlier tests.</summary>
    Private Function Öffnen() As frmHintergrund
        Dim haupt As frmHintergrund = Hauptfenster()
        ' The timer belongs to the form thread, so it is stopped there.
        Ausführen(Sub() Übersicht.tmrZeit.Stop())
        ' Runs after the window is open, so a series left by an earlier test cannot trigger the
        ' "file exists" message on start.
        Aufräumen()
        Return haupt
    End Function

    ''' <summary>
    ''' Answers frmNeu with a sample name and its data (on the channel chosen in its list, if given),
    ''' and the start notice, when it is due, with OK.
    ''' </summary>
    Private Sub NeueProbe(ByVal name As String, Optional ByVal listenKanal As Integer = 0, Optional ByVal hinweisAus As Boolean = False)
        ' Answers are used in the order dialogs open: frmNeu first, then the start notice.
        Antwort(Sub(f)
                    Dim neu As frmNeu = CType(f, frmNeu)
                    ' 0 keeps the list's current channel; otherwise the entry's text is NeuKanal,
                    ' a space and the number, e.g. NeuKanal & " 2".
                    If listenKanal > 0 Then neu.cboKanalWahl.SelectedItem = Texte.NeuKanal & " " & listenKanal
                    neu.txtProbenBezeichnung.Text = name
                    neu.txtAuftrNummer.Text = "A-17"
                    neu.txtMessFühler.Text = "F2"
                    neu.txtPrüfer.Text = "Huber"
                    ' With the sampling date marked unknown, ProbeNahme stays empty, as the start
                    ' test asserts.
                    neu.chkDatUnbekannt.Checked = True
                    ' clicked after this answer, so that the dialogs it opens get theirs
                    neu.BeginInvoke(New Action(AddressOf neu.btnStart.PerformClick))
                End Sub)
        ' Checked when the answers are queued, before the dialog runs. If the setting is off, no
        ' answer is queued, and an unexpected notice fails the next Ausführen.
        If Einstellungen.ZeigeStartHinweis Then
            Antwort(Sub(f)
                        CType(f, frmNeuStartHinweis).chkHinweisAus.Checked = hinweisAus
                        CType(f, frmNeuStartHinweis).btnOK.PerformClick()
                    End Sub)
        End If
    End Sub

    ''' <summary>Starts a series with the channel's own button and lets tmrKanalStart run its eleven seconds.</summary>
    Private Sub Starten(ByVal nummer As Integer, ByVal name As String)
        ' Answers are queued before the click, because the click opens frmNeu on the form thread.
        NeueProbe(name)
        Ausführen(Sub()
                      CType(Kanal(nummer, "btnStart"), Button).PerformClick()
                      Ticken(Übersicht.tmrKanalStart, 11)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Einrichtung_FindetLoggerUndSpeichertComPort()
        Dim haupt As frmHintergrund = Öffnen()
        ' A wrong stored port makes the assertions below show that the automatic search found the
        ' link and saved it.
        Einstellungen.ComPort = "COM1"
        Ausführen(Sub() haupt.mnuOptionen.PerformClick())
        ' Answers the question the options menu opens before frmSetup appears.
        Antwort(DialogResult.Yes)
        Ausführen(Sub()
                      Dim setup As frmSetup = Formulare.frmSetup
                      Assert.Contains(Port, setup.cboComPort.Items.Cast(Of String))
                      setup.btnAutoInterface.PerformClick()
                      Assert.Equal(Port, setup.cboComPort.Text)
                      setup.btnSpeichern.PerformClick()
                      Assert.True(Übersicht.Visible)
                  End Sub)
        Assert.Equal(Port, Einstellungen.ComPort)
        Assert.True(Einstellungen.AutoComPort)
    End Sub

    <Fact>
    Public Sub Einrichtung_KeinLoggerAntwortet_Fehlermeldung()
        ' Kills the logger and deletes its link and readings file, so the automatic search finds
        ' nothing to answer.
        Dispose() ' no logger
        Dim haupt As frmHintergrund = Öffnen()
        Ausführen(Sub() haupt.mnuOptionen.PerformClick())
        Antwort(DialogResult.Yes)
        ' Answers the setup's error message, which the last assertion reads from Dialoge.
        Antwort(DialogResult.OK)
        Ausführen(Sub()
                      Formulare.frmSetup.btnAutoInterface.PerformClick()
                      Assert.True(Formulare.frmSetup.cboComPort.Enabled)
                  End Sub)
        Assert.Equal(Texte.SetupAutoComErrorCaption & " | " & Texte.SetupAutoComErrorText, Dialoge.Last())
    End Sub

    <Fact>
    Public Sub Start_AmKanal_LegtMessreiheAn()
        ' With the notice due, NeueProbe answers it with the box ticked, which turns the setting
        ' off.
        Einstellungen.ZeigeStartHinweis = True
        Öffnen()
        NeueProbe("Mess-A", hinweisAus:=True)
        Ausführen(Sub() Übersicht.btnStart1.PerformClick())
        ' Zero means both frmNeu and the notice were shown and answered.
        Assert.Equal(0, OffeneAntworten())
        Assert.Empty(Reihe("Mess-A"))
        Assert.Equal("Mess-A", Einstellungen.ProbenName(1))
        ' The end is ten days after the start; the one-minute window allows for the time the test
        ' takes.
        Assert.InRange(CDate(Einstellungen.ProbenEnde(1)), Now.AddDays(10).AddMinutes(-1), Now.AddDays(10))
        Assert.Equal(1, Einstellungen.AktiveKanäle)
        Assert.Equal({"A-17", "F2", "Huber", ""}, {Einstellungen.AuftragsNummer(1), Einstellungen.MessFühlerNr(1), Einstellungen.VerantwPrüfer(1), Einstellungen.ProbeNahme(1)})
        Assert.False(Einstellungen.ZeigeStartHinweis)
        Assert.Contains("Start Messreihe ""Mess-A"" an Kanal 1", Protokoll())
        Ausführen(Sub()
                      Assert.Equal("Mess-A", Kanal(1, "txtBezeichnung").Text)
                      Assert.Equal(Texte.ÜSichtBTNStop, Kanal(1, "btnStart").Text)
                      Assert.True(Kanal(1, "txtRestTage").Visible)
                      ' Just after the start, a little under ten days remain. Whole days show as 9
                      ' and the rest, cut to minutes, as 23:59.
                      Aufrufen(Übersicht, "PrüfeAbbruch")
                      Assert.Equal("9", Kanal(1, "txtRestTage").Text)
                      Assert.Equal("23:59", Kanal(1, "txtRestHMin").Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Start_AusDateiNeu_MitKanalAusDerListe()
        Einstellungen.ZeigeStartHinweis = True
        Dim haupt As frmHintergrund = Öffnen()
        ' frmNeu, then once more as the start on that channel opens it
        NeueProbe("Mess-Listenkanal", listenKanal:=2)
        NeueProbe("Mess-Listenkanal")
        ' a stored list shorter than the eight channels is filled up
        Einstellungen.ProbenEingang = New Specialized.StringCollection()
        Ausführen(Sub() haupt.mnuNeu.PerformClick())
        Assert.Equal(0, OffeneAntworten())
        ' The stored name is cut to 14 characters: "Mess-Listenkanal" (16) becomes
        ' "Mess-Listenkan".
        Assert.Equal("Mess-Listenkan", Einstellungen.ProbenName(2))
        ' After the empty list is filled up, channel 2's receipt date is today's date.
        Assert.Equal(CStr(Today), Einstellungen.ProbenEingang(2))
        Assert.Empty(Reihe("Mess-Listenkan"))
        Assert.Equal(1, Einstellungen.AktiveKanäle)
    End Sub

    <Fact>
    Public Sub Start_Fehler_LeererNameVorhandeneDateiAbbruch()
        Öffnen()
        ' This creates Mess-A.xls on channel 1, so the same name on channel 2 hits an existing
        ' file.
        Starten(1, "Mess-A")
        ' the same name again, on channel 2
        NeueProbe("Mess-A")
        ' Queued after frmNeu, this OK answers the "file exists" message.
        Antwort(DialogResult.OK)
        Ausführen(Sub() Übersicht.btnStart2.PerformClick())
        Assert.Equal(Texte.ÜSichtStartDateiExistCaption & " | " & Texte.ÜSichtStartDateiExistText, Dialoge.Last())
        ' an empty name (typed and deleted, as Start waits for a name): frmNeu says so, then the start
        Antwort(Sub(f)
                    Dim neu As frmNeu = CType(f, frmNeu)
                    neu.txtProbenBezeichnung.Text = "x"
                    neu.txtProbenBezeichnung.Text = ""
                    neu.BeginInvoke(New Action(AddressOf neu.btnStart.PerformClick))
                End Sub)
        Antwort(DialogResult.OK)
        Antwort(DialogResult.OK)
        Ausführen(Sub() Übersicht.btnStart2.PerformClick())
        Assert.Equal(Texte.ÜSichtStartInputNothingCaption & " | " & Texte.ÜSichtStartInputText, Dialoge.Last())
        ' cancelled
        Antwort(Sub(f) CType(f, frmNeu).btnAbbrechen.PerformClick())
        Ausführen(Sub() Übersicht.btnStart2.PerformClick())
        ' Every queued answer was used, so frmNeu was cancelled and no further dialog opened.
        Assert.Equal(0, OffeneAntworten())
        Assert.Equal("", Einstellungen.ProbenName(2))
        ' The only active channel is the one started at the beginning of this test.
        Assert.Equal(1, Einstellungen.AktiveKanäle)
        Ausführen(Sub() Assert.Equal(Texte.ÜSichtBTNStart, Übersicht.btnStart2.Text))
    End Sub

    <Fact>
    Public Sub Lesen_ZeigtTemperaturSpitzeUndRottegrad()
        Öffnen()
        Starten(1, "Mess-A")
        Starten(2, "Mess-B")
        Werte(44.0, 39.5)
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      ' Channel 1 keeps its maximum of 45.2, from the readings taken while the
                      ' channels started, above the new 44.0. Channel 2's new 39.5 is above its
                      ' 38.0, so it becomes the maximum.
                      Assert.Equal({"44.0", "45.2", "III"}, {Kanal(1, "txtAktTemp").Text, Kanal(1, "txtMaxTemp").Text, Kanal(1, "txtvorrRG").Text})
                      Assert.Equal({"39.5", "39.5", "IV"}, {Kanal(2, "txtAktTemp").Text, Kanal(2, "txtMaxTemp").Text, Kanal(2, "txtvorrRG").Text})
                      Assert.StartsWith(Texte.ÜSichtTXTAktuell, Übersicht.txtAktuell.Text)
                  End Sub)
        ' The maxima are also kept in the settings, not only on screen.
        Assert.Equal({"45.2", "39.5"}, {Einstellungen.MaxTemp(1), Einstellungen.MaxTemp(2)})
    End Sub

    <Fact>
    Public Sub Lesen_UnplausiblerWert_AlarmAmEigenenKanal()
        Öffnen()
        Starten(1, "Mess-A")
        Starten(2, "Mess-B")
        ' A reading of 0 for channel 2 is not accepted: it shows "???" in red and raises that
        ' channel's alarm alone.
        Werte(45.2, 0)
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      Dim alarm As Label = Übersicht.lblAlarm2
                      Assert.Equal("???", Kanal(2, "txtAktTemp").Text)
                      Assert.Equal(Color.Red, Kanal(2, "txtAktTemp").ForeColor)
                      Assert.Equal(Color.Red, Kanal(2, "lblKanal").ForeColor)
                      Assert.True(alarm.Visible)
                      Assert.False(Übersicht.lblAlarm1.Visible)
                      Assert.True(Übersicht.tmrAlarm.Enabled)
                      Dim zeichen As String = alarm.Text
                      ' One tick of the alarm clock changes the label's symbol, making it blink.
                      Ticken(Übersicht.tmrAlarm)
                      Assert.NotEqual(zeichen, alarm.Text)
                      ' A click stops the blinking and leaves "!"; a double-click then resets the
                      ' reading's colour.
                      Aufrufen(alarm, "OnClick", EventArgs.Empty)
                      Assert.False(Übersicht.tmrAlarm.Enabled)
                      Assert.Equal("!", alarm.Text)
                      Aufrufen(alarm, "OnDoubleClick", EventArgs.Empty)
                      Assert.Equal(Color.Black, Kanal(2, "txtAktTemp").ForeColor)
                  End Sub)
        ' channel 1 in alarm, channel 2 reading after it: the notice keeps the alarm
        Werte(0, 39.5)
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      Assert.Equal("39.5", Kanal(2, "txtAktTemp").Text)
                      ' The notice names the channel in alarm between its two texts, here channel
                      ' 1.
                      Assert.Equal(Texte.ÜSichtTXTAktuellError1 & 1 & Texte.ÜSichtTXTAktuellError2, Übersicht.txtAktuell.Text)
                      Assert.Equal(Color.Red, Übersicht.txtAktuell.ForeColor)
                  End Sub)
        ' no reading for channel 2 (the logger answers ERROR): an alarm, not the last reading
        Werte(45.2)
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      Assert.Equal("???", Kanal(2, "txtAktTemp").Text)
                      Assert.True(Übersicht.lblAlarm2.Visible)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Lesen_LoggerStummOderPortFehlt_Meldungen()
        Dim haupt As frmHintergrund = Öffnen()
        Starten(1, "Mess-A")
        ' socat holds a pseudo-terminal open at the link while running sleep, so the port opens
        ' but never answers.
        Gerät(Stumm, "socat", "pty,raw,echo=0,link=" & Stumm & " ""EXEC:sleep 600""")
        Einstellungen.ComPort = Stumm
        ' Answers the no-data message, whose caption and text include the port.
        Antwort(DialogResult.OK)
        Ausführen(Sub() Übersicht.Aktualisierung(False))
        Assert.Equal(Texte.ÜSichtKeineDatenCaption & Stumm & " | " & Texte.ÜSichtKeineDatenText1 & Stumm & Texte.ÜSichtKeineDatenText2 & vbCrLf & Texte.ÜSichtKeineDatenText3, Dialoge.Last())
        ' A port that does not exist shows the port-problem button and writes its text to the log.
        Einstellungen.ComPort = "/dev/ttyUSB-fehlt"
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      Assert.True(haupt.tsmbtnPortProblem.Visible)
                      Assert.Contains(haupt.tsmbtnPortProblem.Text, Protokoll())
                      ' After seven ticks of its clock the port-problem button is hidden again.
                      Ticken(Übersicht.tmrPortError, 7)
                      Assert.False(haupt.tsmbtnPortProblem.Visible)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Speichern_ZeileMitSpitzeDesIntervalls()
        Öffnen()
        ' An interval of 1 lets 60 ticks of tmrZeit produce a saved row.
        Einstellungen.SpeicherIntervall = 1
        Starten(1, "Mess-A")
        Starten(2, "Mess-B")
        Werte(46.3, 38.0)
        Ausführen(Sub() Übersicht.Aktualisierung(False))
        ' The reading drops before the save, so the row must hold the interval's peak, 46.3, and
        ' not the current 44.0.
        Werte(44.0, 38.0)
        Ausführen(Sub() Ticken(Übersicht.tmrZeit, 60))
        Assert.Equal(3, Reihe("Mess-A").Length)
        Dim felder() As String = Reihe("Mess-A").Last().Split(vbTab)
        ' Checked fields: date, peak reading, the value "1", job and sensor numbers each with a
        ' leading space, and "True". Field 1 is not compared.
        Assert.Equal({Format(Now, "d"), "46.3", "1", " A-17", " F2", "True"}, {felder(0), felder(2), felder(3), felder(4), felder(5), felder(6)})
        Assert.Equal(2, Reihe("Mess-B").Length)
    End Sub

    <Fact>
    Public Sub Speichern_GesperrteDatei_SpätererVersuch()
        Öffnen()
        Starten(1, "Mess-A")
        ' FileShare.None locks the series file while the overview tries to save, so that save
        ' fails.
        Using sperre As New FileStream(Einstellungen.SpeicherPfad.Replace("\", "/") & "/Mess-A.xls", FileMode.Open, FileAccess.Read, FileShare.None)
            Ausführen(Sub() Übersicht.Aktualisierung(True))
        End Using
        ' The failed save added no line; one tick of tmrDatenProblem retries after the lock is
        ' released, giving two lines.
        Assert.Single(Reihe("Mess-A"))
        Ausführen(Sub()
                      Assert.True(Übersicht.tmrDatenProblem.Enabled)
                      Ticken(Übersicht.tmrDatenProblem)
                  End Sub)
        Assert.Equal(2, Reihe("Mess-A").Length)
    End Sub

    <Fact>
    Public Sub Abbruch_ZehnTageErreicht()
        Öffnen()
        Starten(1, "Mess-A")
        ' The series end is moved a minute into the past, so PrüfeAbbruch finds the ten days up.
        Einstellungen.ProbenEnde(1) = CStr(Now.AddMinutes(-1))
        ' With TestGerät set, the channel is not finished and AbSchluss stays "0".
        Einstellungen.TestGerät = True
        Ausführen(Sub() Aufrufen(Übersicht, "PrüfeAbbruch"))
        Assert.Equal("0", Einstellungen.AbSchluss(1))
        Einstellungen.TestGerät = False
        Ausführen(Sub()
                      Aufrufen(Übersicht, "PrüfeAbbruch")
                      Assert.True(Übersicht.lblAlarm1.Visible)
                      Assert.Equal(Color.Yellow, Übersicht.lblAlarm1.BackColor)
                      Assert.Equal(Texte.ÜSichtLBLRG, Übersicht.lblvorrRG1.Text)
                  End Sub)
        Assert.Equal({"1", "10 Tage erreicht"}, {Einstellungen.AbSchluss(1), Einstellungen.ProbenAbschlussGrund(1)})
        Assert.InRange(CDate(Einstellungen.ProbenAbschlussZeit(1)), Now.AddMinutes(-1), Now)
        Assert.Contains("Abschluss Messreihe Mess-A an Kanal 1 (10 Tage erreicht)", Protokoll())
    End Sub

    <Fact>
    Public Sub Abbruch_TemperaturGefallenOderUeber60()
        Öffnen()
        ' RG1Abbruch enables the end on a fall in temperature. Channel 1 falls from its peak of
        ' 45.2 to 40.0, 5.2 K, beyond the 5 K limit. Channel 2 at 62.0 is above 60 °C.
        Einstellungen.RG1Abbruch = True
        Starten(1, "Mess-A")
        Starten(2, "Mess-B")
        Werte(40.0, 62.0)
        Ausführen(Sub()
                      Übersicht.Aktualisierung(False)
                      Aufrufen(Übersicht, "PrüfeAbbruch")
                      Assert.True(Übersicht.lblAlarm1.Visible)
                      Assert.True(Übersicht.lblAlarm2.Visible)
                  End Sub)
        Assert.Equal({"1", "Temperaturdifferenz (5 K) überschritten"}, {Einstellungen.AbSchluss(1), Einstellungen.ProbenAbschlussGrund(1)})
        Assert.Equal({"1", "Temperatur >60°C"}, {Einstellungen.AbSchluss(2), Einstellungen.ProbenAbschlussGrund(2)})
        Assert.Contains("an Kanal 1 (Temperaturdifferenz überschritten)", Protokoll())
        Assert.Contains("an Kanal 2 (>60°C)", Protokoll())
        ' a finished series keeps its reason and time when its ten days are up later
        Dim zeit As String = Einstellungen.ProbenAbschlussZeit(1)
        Einstellungen.ProbenEnde(1) = CStr(Now.AddMinutes(-1))
        Ausführen(Sub() Aufrufen(Übersicht, "PrüfeAbbruch"))
        Assert.Equal({zeit, "Temperaturdifferenz (5 K) überschritten"}, {Einstellungen.ProbenAbschlussZeit(1), Einstellungen.ProbenAbschlussGrund(1)})
    End Sub

    <Fact>
    Public Sub Einstellungseditor_UmschaltUndStrgDoppelklick()
        Öffnen()
        ' xdotool holds the key down while the logo's double-click is raised. The pauses let the
        ' form thread see the key change.
        Dim doppelklick As Action(Of String) = Sub(taste)
                                                  Process.Start("xdotool", "keydown " & taste).WaitForExit()
                                                  Warten(300)
                                                  Ausführen(Sub() Aufrufen(Übersicht.picUELogo, "OnDoubleClick", EventArgs.Empty))
                                                  Process.Start("xdotool", "keyup " & taste).WaitForExit()
                                                  Warten(300)
                                              End Sub
        doppelklick("shift")
        ' Shift with a double-click arms the editor, shown by the red heading.
        Ausführen(Sub() Assert.Equal(Color.Red, Übersicht.lblÜberschrift.ForeColor))
        ' Input boxes in order: channel, sample name, start time in short format, then the number
        ' of active channels.
        Antwort(DialogResult.OK, "3")
        Antwort(DialogResult.OK, "Mess-C")
        Antwort(DialogResult.OK, Format(New Date(2026, 12, 15, 10, 0, 0), "g"))
        Antwort(DialogResult.OK, "1")
        doppelklick("ctrl")
        ' the start entered, stored as its end ten days later
        Assert.Equal({"Mess-C", CStr(New Date(2026, 12, 25, 10, 0, 0))}, {Einstellungen.ProbenName(3), Einstellungen.ProbenEnde(3)})
        Assert.Equal(1, Einstellungen.AktiveKanäle)
        ' the number of channels cancelled: the edit is cancelled and disarmed
        doppelklick("shift")
        Antwort(DialogResult.OK, "3")
        Antwort(DialogResult.OK, "Mess-D")
        Antwort(DialogResult.OK, Format(New Date(2026, 12, 16, 9, 0, 0), "g"))
        ' Cancelling the channel count makes the editor show its error, which the following OK
        ' answers.
        Antwort(DialogResult.Cancel)
        Antwort(DialogResult.OK)
        doppelklick("ctrl")
        Assert.Equal(" | Falsche Eingabe! Die manuelle Anpassung wird abgebrochen.", Dialoge.Last())
        Assert.Equal({"Mess-C", CStr(New Date(2026, 12, 25, 10, 0, 0))}, {Einstellungen.ProbenName(3), Einstellungen.ProbenEnde(3)})
        Ausführen(Sub() Assert.Equal(Color.FromKnownColor(KnownColor.ControlText), Übersicht.lblÜberschrift.ForeColor))
        ' With nothing armed, this click opens no dialog; one would fail as unexpected, since no
        ' answer is queued.
        doppelklick("ctrl")
        ' a channel that is no number, twice: cancelled
        doppelklick("shift")
        ' Two entries that are not channel numbers, then OK for the error message.
        Antwort(DialogResult.OK, "x")
        Antwort(DialogResult.OK, "y")
        Antwort(DialogResult.OK)
        doppelklick("ctrl")
        Assert.Equal(" | Falsche Eingabe! Die manuelle Anpassung wird abgebrochen.", Dialoge.Last())
        Ausführen(Sub() Assert.Equal(Color.FromKnownColor(KnownColor.ControlText), Übersicht.lblÜberschrift.ForeColor))
    End Sub

    <Fact>
    Public Sub Schließen_MitAktivenKanälen_FragtErst()
        Dim haupt As frmHintergrund = Öffnen()
        Starten(1, "Mess-A")
        ' No to the closing question keeps the window open, and no program end is logged.
        Antwort(DialogResult.No)
        Ausführen(Sub()
                      haupt.Close()
                      Assert.True(haupt.Visible)
                  End Sub)
        Assert.Equal(Texte.HintClosingCaption & " | " & Texte.HintClosingText1 & vbCrLf & vbCrLf & Texte.HintClosingText2, Dialoge.Last())
        Assert.DoesNotContain(" - Programmende", Protokoll())
        ' Yes lets the window close, which logs the program end.
        Antwort(DialogResult.Yes)
        Ausführen(Sub()
                      haupt.Close()
                      Assert.False(haupt.Visible)
                  End Sub)
        Assert.Contains(" - Programmende", Protokoll())
    End Sub
End Class
