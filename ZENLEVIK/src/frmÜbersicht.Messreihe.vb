' Runs the life cycle of up to eight measurement channels on the overview form. Starting a series
' creates an empty data file and registers the channel in the persisted settings. Each poll reads
' every running channel over the serial port and updates its display, alarms and maximums, and
' each save appends one tab-separated line per channel to that channel's file. Channel state is
' shared through My.Settings arrays indexed by channel number: ProbenName marks a channel as
' running, AbSchluss marks it as concluded and MaxTemp holds the series maximum, while maxSpeicher
' collects the highest reading between two saves, which Messwerte fills and DatenSpeichern writes
' and resets. Controls are looked up by name, so each panel "pnlKanal" & ID must contain controls
' whose names end in the same ID.
Imports System.IO

Partial Public Class frmÜbersicht
    ''' <summary>
    ''' The channel's persisted state is reset and saved before the name dialog opens, so a
    ''' cancelled dialog still leaves the channel cleared. DirektStart is True only while this
    ''' method runs.
    ''' </summary>
    Public Sub starteMessreihe(ByVal ID As Short)
        DirektStart = True
        My.Settings.ProbenName(ID) = ""
        My.Settings.AbSchluss(ID) = "0"
        My.Settings.ProbenEnde(ID) = "0"
        My.Settings.MaxTemp(ID) = "0"
        My.Settings.Save()

        maxSpeicher(ID) = 0

        KanalZeiger = ID
        pnlGesamt.Controls("pnlKanal" & ID).Controls("lblvorrRG" & ID).Text = My.Resources.ÜSichtLBLVorrRG
        Dim neu As New frmNeu
        ' The dialog is disposed as soon as it closes, and the entered name is read from NeuerName
        ' afterwards.
        Dim dRes As DialogResult = neu.ShowDialog
        neu.Dispose()
        If dRes = Windows.Forms.DialogResult.Cancel Then
            abBruch = True

            'der Benutzer wollte DOCH keine Messerie vor dem Start ändern!
            DirektStart = False
            Exit Sub
        End If
        ' An existing file with the same name blocks the start, so File.Create below cannot empty
        ' an earlier series' data. Both checks only set abBruch, so both messages can appear.
        If IO.File.Exists(My.Settings.SpeicherPfad & "\" & NeuerName & ".xls") Then
            MessageBox.Show(My.Resources.ÜSichtStartDateiExistText, My.Resources.ÜSichtStartDateiExistCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            abBruch = True
        End If
        If NeuerName = "" Or IsNothing(NeuerName) Then
            MessageBox.Show(My.Resources.ÜSichtStartInputText, My.Resources.ÜSichtStartInputNothingCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            abBruch = True
        End If
        If Not abBruch Then
            With pnlGesamt.Controls("pnlKanal" & ID)
                .Controls("txtAktTemp" & ID).Text = ""
                .Controls("txtMaxTemp" & ID).Text = ""
                .Controls("lblRestZeit" & ID).Visible = True
                .Controls("lblRestTage" & ID).Visible = True
                .Controls("lblRestHMin" & ID).Visible = True
                .Controls("txtRestTage" & ID).Visible = True
                .Controls("txtRestHMin" & ID).Visible = True
            End With
            'Neue Messerie beginnen
            IO.File.Create(My.Settings.SpeicherPfad & "\" & NeuerName & ".xls").Close()
            ' The empty file was just created so that DatenSpeichern can append to it, and the
            ' full path becomes the tooltip of the name box.
            pnlGesamt.Controls("pnlKanal" & ID).Controls("txtBezeichnung" & ID).Text = NeuerName
            Dim Pfad As String = My.Settings.SpeicherPfad & "\" & NeuerName & ".xls"
            ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & ID).Controls("txtBezeichnung" & ID), Pfad)
            My.Settings.ProbenName(ID) = NeuerName
            ' ProbenEnde is set ten days ahead, and beendeMessreihe subtracts those ten days again
            ' to recover the start time.
            My.Settings.ProbenEnde(ID) = Now.AddDays(10)
            ' AktiveKanäle counts running series. beendeMessreihe decrements it, and Messwerte
            ' uses it to decide whether a missing device reply is an error.
            My.Settings.AktiveKanäle += 1
            My.Settings.Save()
            Dim logText As String = Now.ToString
            logText = logText & " - Start Messreihe """ & My.Settings.ProbenName(ID) & """ an Kanal " & ID
            logData(logText)
            tmrKanalStart.Start()
        End If
        DirektStart = False
    End Sub
    ''' <summary>
    ''' Stops a series. If it ran long enough, it offers the protocol print, loads the data into
    ''' frmVerlauf, optionally prints the chart and files the document, then clears the channel in
    ''' the settings and on the panel.
    ''' </summary>
    Private Sub beendeMessreihe(ByVal ID As Short)
        Dim result As DialogResult

        Dim ende As Date = My.Settings.ProbenEnde(ID)
        ende = ende.AddDays(-10)
        ' ende is now the start time. Example: SpeicherIntervall 15 gives a 45-minute window, so a
        ' series stopped after 30 minutes skips all printing and filing, while one stopped after
        ' 50 minutes goes on.
        If ende.AddMinutes(My.Settings.SpeicherIntervall * 3) > Now Then
            'ausprozessaufgrund der Intervall-Auswertung
        Else
            'nur dann Protokoll-Druck starten
            DruckID = ID
            KanalZeiger = ID
            result = Windows.Forms.MessageBox.Show(My.Resources.ÜSichtDruckProtokollFrage1 & My.Settings.ProbenName(ID) & My.Resources.ÜSichtDruckProtokollFrage2, My.Resources.ÜSichtDruckProtokollCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then starteProtokollDruck()

            'zusätzlich ev
            'hier anknüpfrn, um die Graphik aufzubauen
            frmVerlauf.DatenLesen(ID)
            If My.Settings.AusdruckAmEnde Then
                'Graphik drucken
                'immer komplette graphik
                My.Settings.DiagrammDekade = True
                'immer als Standard die Linien und RG zeigen
                My.Settings.LinienAnzeigen = True
                ' Printing always uses the full chart with lines and RG shown, and because these
                ' settings are saved, they also stay in effect afterwards.
                My.Settings.RGAnzeigen = True
                My.Settings.Save()

                frmVerlauf.starteDruck()
            End If

            'dann die PDF-Datei ablegen
            frmVerlauf.abGelegt(False, My.Settings.ProbenName(ID))
        End If

        ' Returns the alarm label to its normal look and hides it, undoing the concluded style
        ' that abSchluss applies.
        With CType(pnlGesamt.Controls("pnlKanal" & ID).Controls("lblAlarm" & ID), Label)
            .BackColor = System.Drawing.Color.LightYellow
            .ForeColor = Color.Red
            .BorderStyle = BorderStyle.None
            .Visible = False
        End With
        ' Logged before ProbenName is cleared, because the log text reads the name from the
        ' settings.
        Dim logText As String = Now.ToString
        logText = logText & " - Ende Messreihe """ & My.Settings.ProbenName(ID) & """ an Kanal " & ID & " (Button ""Stop"" gedrückt)"
        logData(logText)
        My.Settings.ProbenName(ID) = ""
        My.Settings.AktiveKanäle -= 1
        ' ProbenEnde is left as it is and is overwritten when the next series starts on this
        ' channel.
        My.Settings.AbSchluss(ID) = "0"
        My.Settings.MaxTemp(ID) = "0"
        My.Settings.Save()

        maxSpeicher(ID) = 0

        With pnlGesamt.Controls("pnlKanal" & ID)
            .Controls("lblRestZeit" & ID).Visible = False
            .Controls("lblRestTage" & ID).Visible = False
            .Controls("lblRestHMin" & ID).Visible = False
            .Controls("txtRestTage" & ID).Visible = False
            .Controls("txtRestHMin" & ID).Visible = False

            .Controls("txtAktTemp" & ID).Text = ""
            .Controls("txtMaxTemp" & ID).Text = ""
        End With
    End Sub
    ''' <summary>
    ''' Marks a channel as concluded on screen only: the alarm label becomes a bordered yellow box
    ''' and the remaining-time controls are hidden, while no setting is changed.
    ''' </summary>
    Private Sub abSchluss(ByVal ID As Short)
        With CType(pnlGesamt.Controls("pnlKanal" & ID).Controls("lblAlarm" & ID), Label)
            .BackColor = Color.Yellow
            .ForeColor = Color.Black
            .BorderStyle = BorderStyle.FixedSingle
            .Visible = True
        End With
        With CType(pnlGesamt.Controls("pnlKanal" & ID).Controls("lblvorrRG" & ID), Label)
            .Text = My.Resources.ÜSichtLBLRG
        End With
        With pnlGesamt.Controls("pnlKanal" & ID)
            .Controls("lblRestZeit" & ID).Visible = False
            .Controls("lblRestTage" & ID).Visible = False
            .Controls("lblRestHMin" & ID).Visible = False
            .Controls("txtRestTage" & ID).Visible = False
            .Controls("txtRestHMin" & ID).Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Polls the device once and updates every running channel. The port is configured and opened
    ''' here and closed at the end of each call, so every poll starts with a fresh open.
    ''' </summary>
    Private Sub Messwerte()
        Dim KanalAlarm As Boolean = False, AlarmGesamt As Boolean = False
        Dim RückGabe(8) As String
        Dim nochKanal As Boolean = False
        Dim message As Boolean = False

        With ComPort
            If Not .IsOpen Then

                'alle Parameter setzen
                .PortName = My.Settings.ComPort
                .BaudRate = 9600
                .DataBits = 8
                .Parity = Ports.Parity.None
                .StopBits = Ports.StopBits.One

                Try
                    .Open()
                    ComPortError = False
                    frmHintergrund.tsmbtnPortProblem.Visible = False
                    ' Any reply to "(R?)" counts as the device being present and is stored as the
                    ' serial number the first time. Each half-second sleep gives the device time
                    ' to answer before ReadExisting collects whatever has arrived.
                    .Write("(R?)")
                    System.Threading.Thread.Sleep(500)
                    Dim srl As String = If(.BytesToRead > 0, .ReadExisting, "")
                    If srl <> "" Then
                        nochKanal = True
                        If My.Settings.SerienNummer = "" Then My.Settings.SerienNummer = srl

                        For n As Byte = 0 To 7
                            If My.Settings.ProbenName(n + 1) <> "" Then
                                If My.Settings.AbSchluss(n + 1) = "0" Or My.Settings.AbSchluss(n + 1) = "" Then
                                    ' Channel numbers in the request are zero-based: settings
                                    ' channel 3 is queried as "(2?)" and its reply lands in
                                    ' RückGabe(2).
                                    .Write("(" & n & "?)")
                                    System.Threading.Thread.Sleep(500)
                                    RückGabe(n) = .ReadExisting
                                End If
                            End If
                        Next n
                    Else
                        ' With no reply and no running channel, the poll goes on silently. With
                        ' running channels, the user is warned and the method returns before any
                        ' panel is updated.
                        If My.Settings.AktiveKanäle > 0 Then
                            MessageBox.Show(My.Resources.ÜSichtKeineDatenText1 & My.Settings.ComPort & My.Resources.ÜSichtKeineDatenText2 & vbCrLf & My.Resources.ÜSichtKeineDatenText3, My.Resources.ÜSichtKeineDatenCaption & My.Settings.ComPort, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            .Close()
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    ' The error is reported once until ComPortError is cleared, as a successful
                    ' open does, and not at all while the setup form can take focus. After a
                    ' failed open RückGabe stays empty, so every running channel falls into the
                    ' alarm branch below.
                    If Not ComPortError Then
                        If Not frmSetup.CanFocus Then 'wenn das Setup-Formular angezeigt wird,
                            'dann kann sich der User auch mit Com-Port-Einstellungen beschäftigen!
                            'In der Zeit soll der Task nicht durch Com-Port-Fehlerhinweise-Nachricht ab gefangen werden.

                            ComPortError = True
                            If Not tmrPortError.Enabled Then tmrPortError.Start()
                            frmHintergrund.tsmbtnPortProblem.Text = ex.Message
                            frmHintergrund.tsmbtnPortProblem.Visible = True
                            logData(Now.ToString & " - " & ex.Message)
                        End If
                    End If
                End Try
            End If
            .Close()
        End With

        For n As Short = 1 To 8
            If My.Settings.ProbenName(n) <> "" Then
                If My.Settings.AbSchluss(n) = "0" Or My.Settings.AbSchluss(n) = "" Then
                    'diese wird noch verwende!
                    ' An empty or non-numeric reply counts as 0, so it raises the alarm below
                    ' instead of leaving the previous reading in place.
                    If IsNumeric(RückGabe(n - 1)) Then AbleseWert(n) = CInt(RückGabe(n - 1)) / 10 Else AbleseWert(n) = 0
                    ' Readings outside 1 to 105 count as faults. Example: reply "653" gives 65.3
                    ' and is shown, while "1200" gives 120 and raises the alarm.
                    If AbleseWert(n) < 1 Or AbleseWert(n) > 105 Then
                        KanalAlarm = True
                        pnlGesamt.Controls("pnlKanal" & n).Controls("txtAktTemp" & n).Text = "???"
                        pnlGesamt.Controls("pnlKanal" & n).Controls("lblAlarm" & n).Visible = True
                        tmrAlarm.Start()
                        txtAktuell.Text = My.Resources.ÜSichtTXTAktuellError1 & n & My.Resources.ÜSichtTXTAktuellError2
                    Else
                        ' KanalAlarm is set in both branches, so it reflects only the current
                        ' channel, while AlarmGesamt collects any alarm across the loop.
                        KanalAlarm = False
                        pnlGesamt.Controls("pnlKanal" & n).Controls("txtAktTemp" & n).Text = CStr(AbleseWert(n))
                        If pnlGesamt.Controls("pnlKanal" & n).Controls("txtMaxTemp" & n).Text = "" Then pnlGesamt.Controls("pnlKanal" & n).Controls("txtMaxTemp" & n).Text = "0"
                        pnlGesamt.Controls("pnlKanal" & n).Controls("lblAlarm" & n).Visible = False
                        If My.Settings.MaxTemp(n) = "" Then My.Settings.MaxTemp(n) = "0"
                        ' maxSpeicher keeps the highest value since the last DatenSpeichern call,
                        ' while MaxTemp keeps the series maximum together with its time. The
                        ' settings are saved after every valid reading.
                        If AbleseWert(n) > maxSpeicher(n) Then maxSpeicher(n) = AbleseWert(n)
                        If AbleseWert(n) > CDec(My.Settings.MaxTemp(n)) Then
                            My.Settings.MaxTemp(n) = CStr(AbleseWert(n))
                            My.Settings.MaxZeitPunkt(n) = CStr(Now)
                        End If
                        My.Settings.Save()

                        pnlGesamt.Controls("pnlKanal" & n).Controls("txtMaxTemp" & n).Text = My.Settings.MaxTemp(n)
                        ' The grade shown comes from the series maximum, not from the current
                        ' reading.
                        pnlGesamt.Controls("pnlKanal" & n).Controls("txtvorrRG" & n).Text = RotteGrad(My.Settings.MaxTemp(n))
                    End If
                    Alarm(n) = KanalAlarm
                    If KanalAlarm Then AlarmGesamt = True
                    pnlGesamt.Controls("pnlKanal" & n).Controls("lblKanal" & n).ForeColor = IIf(KanalAlarm, Color.Red, Color.Black)
                    pnlGesamt.Controls("pnlKanal" & n).Controls("txtAktTemp" & n).ForeColor = IIf(KanalAlarm, Color.Red, Color.Black)
                    pnlGesamt.Controls("pnlKanal" & n).Controls("txtMaxTemp" & n).ForeColor = IIf(KanalAlarm, Color.Red, Color.Black)
                    ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & n), IIf(KanalAlarm, My.Resources.ÜSichtPNLKanalTTipError, My.Resources.ÜSichtLBLKanal & " " & n & My.Resources.ÜSichtPNLKanalTTip))
                    ' Set inside the loop, the colour reflects the alarms found up to this
                    ' channel, so the last pass leaves it matching the whole poll.
                    txtAktuell.ForeColor = IIf(AlarmGesamt, Color.Red, Color.Black)
                End If
            End If
        Next n
        ' The time replaces the text only when no channel is in alarm, so an error message written
        ' during the loop stays visible.
        If Not AlarmGesamt And My.Settings.AktiveKanäle <> 0 Then
            txtAktuell.Text = My.Resources.ÜSichtTXTAktuell & Format(Now, "T")
        End If
    End Sub
    ''' <summary>
    ''' Appends one record per running series, skipping channels whose AbSchluss is "1".
    ''' </summary>
    Private Sub DatenSpeichern()
        Dim geschrieben As Boolean = False
        For n As Short = 1 To 8
            If My.Settings.ProbenName(n) <> "" And My.Settings.AbSchluss(n) <> "1" Then
                Dim Probe As String = My.Settings.ProbenName(n) & ".xls"
                Dim PfadDatei As String = My.Settings.SpeicherPfad & "\" & Probe

                ' The stored value is the larger of the interval maximum and the latest reading.
                ' Example: readings of 62.0 and 63.5 since the last save, with 61.8 now, store
                ' 63.5.
                Dim MaxValueThisTime As Decimal = IIf(maxSpeicher(n) > AbleseWert(n), maxSpeicher(n), AbleseWert(n))
                If Not System.IO.File.Exists(PfadDatei) Then
                    System.IO.File.Create(PfadDatei).Close()
                End If
                ' Open the file to write to
                Dim sw As StreamWriter
                Try
                    sw = New StreamWriter(PfadDatei, True)
                    ' Each record is tab-separated text: date, time, value, save interval, order
                    ' number and probe number (each preceded by a space), then AbbruchBeiDeltaT.
                    ' The .xls extension does not change this format.
                    sw.WriteLine(Format(Now, "d") & vbTab & _
                                 Format(Now, "T") & vbTab & _
                                 MaxValueThisTime & vbTab & _
                                 My.Settings.SpeicherIntervall & vbTab & " " & _
                                 My.Settings.AuftragsNummer(n) & vbTab & " " & _
                                 My.Settings.MessFühlerNr(n) & vbTab & _
                                 My.Settings.AbbruchBeiDeltaT)
                    sw.Close()
                Catch ex As Exception
                    ' A failed write only starts tmrDatenProblem. maxSpeicher is still reset
                    ' below, so that interval's maximum is not carried into the next record.
                    tmrDatenProblem.Start()
                End Try
                maxSpeicher(n) = 0
                geschrieben = True
            End If
        Next n
        If geschrieben = True Then
            txtZuletztGespeichert.Text = Format(Now, "T")
        End If
    End Sub
    ''' <summary>
    ''' Maps a temperature to a grade from V to I, where the first matching case wins and RG_Offset
    ''' shifts every bound equally. Example with offset 0: 30 gives V, 40.05 gives IV, 40.1 gives
    ''' III and anything from 60.1 up gives I. String arguments such as MaxTemp are converted to
    ''' Decimal on the call.
    ''' </summary>
    Public Function RotteGrad(ByVal Temperatur As Decimal) As String
        Select Case Temperatur
            Case Is <= CDec(30 + RG_Offset)
                Return "V"
            Case Is < CDec(40.1 + RG_Offset)
                Return "IV"
            Case Is < CDec(50.1 + RG_Offset)
                Return "III"
            Case Is < CDec(60.1 + RG_Offset)
                Return "II"
        End Select
        Return "I"
    End Function
    ''' <summary>
    ''' Appends one line to logFile, creating the file first if needed. Any exception is caught and
    ''' ignored, so logging never interrupts the caller.
    ''' </summary>
    Private Sub logData(ByVal logText As String)
        If Not System.IO.File.Exists(logFile) Then
            System.IO.File.Create(logFile).Close()
        End If
        Dim sw As StreamWriter
        Try
            sw = New StreamWriter(logFile, True)
            sw.WriteLine(logText)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub

End Class
