' Drives the eight-channel overview form: it labels and shows each channel panel, handles the
' start/stop buttons and alarm labels, and runs the timers that read, save and end measurement
' series. Channel controls are always found by name plus channel number inside pnlGesamt, so each
' panel must keep names such as "pnlKanal3" and "btnStart3". tmrZeit_Tick is the clock: it calls
' Aktualisierung to read and store values, calls PrüfeAbbruch to end series, and triggers updates.
' Alarm, tagesWechsel, geLesen, geSpeichert, ZeitZähler and the settings arrays indexed by channel
' are shared across these handlers.
Option Explicit On

Imports System.IO
Imports System.Reflection

Partial Public Class frmÜbersicht
    ''' <summary>
    ''' Shows or hides a channel panel's contents: passing the start caption shows all children on a
    ''' light yellow panel with the channel label enabled, and any other text hides them on ivory.
    ''' The alarm label is then hidden, while the channel label and button stay visible. The button
    ''' caption is set from whether ProbenName is empty, not from ButtonText.
    ''' </summary>
    Public Sub anZeige(ByVal ID As Short, ByVal ButtonText As String)
        For Each einControl As Control In pnlGesamt.Controls("pnlKanal" & ID).Controls
            einControl.Visible = (ButtonText = ÜSichtBTNStart)
        Next
        With pnlGesamt.Controls("pnlKanal" & ID)
            .BackColor = IIf(ButtonText = ÜSichtBTNStart, Color.LightYellow, Color.Ivory)
            .Controls("lblAlarm" & ID).Visible = False
            .Controls("lblKanal" & ID).Visible = True
            .Controls("btnStart" & ID).Visible = True
            .Controls("btnStart" & ID).Text = IIf(My.Settings.ProbenName(ID) = "", ÜSichtBTNStart, ÜSichtBTNStop)
            .Controls("lblKanal" & ID).Enabled = (ButtonText = ÜSichtBTNStart)
        End With

    End Sub

    ''' <summary>
    ''' Fills the localized captions of all eight channel panels and the form headings, numbering
    ''' each channel label with its index, for example "… 3" for channel 3.
    ''' </summary>
    Private Sub TextAnzeige()
        Me.Text = ÜSichtText

        For i As Integer = 1 To 8
            With pnlGesamt.Controls("pnlKanal" & i)
                .Controls("lblKanal" & i).Text = ÜSichtLBLKanal & " " & i
                .Controls("lblBezeichnung" & i).Text = ÜSichtLBLBezeichnung
                .Controls("lblAktTemp" & i).Text = ÜSichtLBLAktTemp
                .Controls("lblMaxTemp" & i).Text = ÜSichtLBLMaxTemp
                .Controls("lblvorrRG" & i).Text = ÜSichtLBLVorrRG
                .Controls("lblRestZeit" & i).Text = ÜSichtLBLRestZeit
                .Controls("lblRestTage" & i).Text = ÜSichtLBLRestTage
            End With
        Next

        Me.Text = ÜSichtText
        lblÜberschrift.Text = "Beispiel Messtechnik AG   -   " & ÜSichtTXTÜberschrift
        lblZuletztGespeichert.Text = ÜSichtLBLZuletztGespeichert
        lblHinweise.Text = ÜSichtLBLHinweise
        lblUhrzeit.Text = ÜSichtLBLUhrzeit
    End Sub

    ''' <summary>
    ''' Points the help provider at &lt;Sprache&gt;.chm in the program's folder when that file
    ''' exists, and otherwise at en.chm in the same folder.
    ''' </summary>
    Private Sub HilfeEinstellungen()
        Dim Location As FileInfo = New FileInfo(Assembly.GetExecutingAssembly.Location)
        ÜbersichtHilfe.HelpNamespace = Location.DirectoryName & "\en.chm"
        If File.Exists(Location.DirectoryName & "\" & My.Settings.Sprache & ".chm") Then
            ÜbersichtHilfe.HelpNamespace = Location.DirectoryName & "\" & My.Settings.Sprache & ".chm"
        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStart8.Click, btnStart1.Click, btnStart2.Click, btnStart3.Click, btnStart4.Click, btnStart5.Click, btnStart6.Click, btnStart7.Click
        ' The channel number is read from the ninth character of the button name, so "btnStart3"
        ' gives 3; this only works for the single-digit channels 1 to 8.
        Dim ID As Short = CShort(Mid(sender.name, 9))

        ' A button showing the stop caption stops the series. An unfinished series (AbSchluss not
        ' "1") first needs a Yes in the warning box, and its reason and end time are saved before
        ' it ends.
        If sender.Text = ÜSichtBTNStop Then
            If My.Settings.AbSchluss(ID) <> "1" Then
                Dim Ergebnis As System.Windows.Forms.DialogResult
                Ergebnis = MessageBox.Show(ÜSichtBtnStartStopText1 & vbCrLf & vbCrLf & ÜSichtBtnStartStopText2, _
                    ÜSichtBtnStartStopCaption, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation)
                If Ergebnis = System.Windows.Forms.DialogResult.No Then Exit Sub

                My.Settings.ProbenAbschlussGrund(ID) = "Abbruch durch Benutzer"
                My.Settings.ProbenAbschlussZeit(ID) = Now
                My.Settings.Save()
            End If
            beendeMessreihe(ID)
        Else
            starteMessreihe(ID)
        End If

        ' abBruch is consumed here: when it is set, it is cleared and the panel is left unchanged;
        ' otherwise the panel is redrawn from the caption the button had when clicked.
        If abBruch Then
            abBruch = False
        Else
            anZeige(ID, sender.text)
        End If
    End Sub

    Private Sub lblAlarm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAlarm1.Click, lblAlarm2.Click, lblAlarm3.Click, lblAlarm4.Click, lblAlarm5.Click, lblAlarm6.Click, lblAlarm7.Click, lblAlarm8.Click
        ' A single click stops the blinking for every channel, since tmrAlarm serves all eight,
        ' and leaves this label showing a steady "!".
        tmrAlarm.Stop()
        sender.Text = "!"
    End Sub

    Private Sub lblAlarm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAlarm1.DoubleClick, lblAlarm2.DoubleClick, lblAlarm3.DoubleClick, lblAlarm4.DoubleClick, lblAlarm5.DoubleClick, lblAlarm6.DoubleClick, lblAlarm7.DoubleClick, lblAlarm8.DoubleClick
        ' Acknowledges a channel's alarm. Clearing Alarm(ID) makes tmrAlarm and PrüfeAbbruch's
        ' delta-T check treat the channel as normal again, and the label and both temperature
        ' fields are reset to their normal colours.
        Dim ID As Short = CShort(Mid(sender.name, 9))
        sender.Visible = False
        Alarm(ID) = False

        With CType(pnlGesamt.Controls("pnlKanal" & ID).Controls("lblAlarm" & ID), Label)
            .BackColor = Color.FromArgb(250, 250, 232)
            .ForeColor = Color.Red
            .BorderStyle = BorderStyle.None
            .Visible = True
        End With

        pnlGesamt.Controls("pnlKanal" & ID).Controls("txtAktTemp" & ID).ForeColor = Color.Black
        pnlGesamt.Controls("pnlKanal" & ID).Controls("txtMaxTemp" & ID).ForeColor = Color.Black

    End Sub

    Private Sub KanalDoppelClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SuspendLayout()
        ' Only the last character of the control name is used as the channel number, so any
        ' control ending in a digit 1 to 8 maps to that channel.
        Dim ID As Short = CShort(Mid(sender.name, sender.name.length))
        ' Each early return calls ResumeLayout to match the SuspendLayout above.
        If pnlGesamt.Controls("pnlKanal" & ID).Controls("btnStart" & ID).Text = "Start" Then
            Me.ResumeLayout()
            Exit Sub
        End If
        ' Opening the history is refused until three storage intervals have passed after the point
        ' ten days before ProbenEnde. With SpeicherIntervall 5 and ProbenEnde 20 days from now,
        ' that point is ten days ahead, so the message is shown.
        Dim Vergleich As Date = CDate(My.Settings.ProbenEnde(ID)).AddDays(-10)
        If Vergleich.AddMinutes(My.Settings.SpeicherIntervall * 3) > Now Then
            MessageBox.Show(ÜSichtKanalDpplKlickFehlerText, ÜSichtKanalDpplKlickFehlerCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.ResumeLayout()
            Exit Sub
        End If
        ' KanalZeiger tells the history form which channel to load; Aktualisierung reuses it to
        ' refresh that form after each save.
        KanalZeiger = ID
        frmVerlauf.MdiParent = frmHintergrund
        frmVerlauf.Show()
        frmVerlauf.SuspendLayout()
        Me.Close()
    End Sub

    Private Sub txtAktTemp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAktTemp1.TextChanged, txtAktTemp2.TextChanged, txtAktTemp3.TextChanged, txtAktTemp4.TextChanged, txtAktTemp5.TextChanged, txtAktTemp6.TextChanged, txtAktTemp7.TextChanged, txtAktTemp8.TextChanged, txtMaxTemp1.TextChanged, txtMaxTemp2.TextChanged, txtMaxTemp3.TextChanged, txtMaxTemp4.TextChanged, txtMaxTemp5.TextChanged, txtMaxTemp6.TextChanged, txtMaxTemp7.TextChanged, txtMaxTemp8.TextChanged
        'Wenn eine Zahl von aussen eingegeben wird, wird die als Zahl erkannte Eingabe
        'auf eine Kommastelle aufgerundet
        If IsNumeric(sender.text) Then sender.text = Format(CDec(sender.text), "#0.0")
    End Sub

    ''' <summary>
    ''' Runs the scheduled work. Each minute-based task uses a flag so it runs once per matching
    ''' minute, even though the timer fires many times within that minute.
    ''' </summary>
    Private Sub tmrZeit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrZeit.Tick
        txtUhrZeit.Text = Format(Now, "T")
        ZeitZähler += 1

        'Das automatische Abspeichern der Messparameter sollte gemacht werden, wenn der Tag wechselt
        If Minute(Now) = 1 And Hour(Now) = 0 And tagesWechsel = False Then
            If My.Settings.AktiveKanäle > 0 Then Aktualisierung(True)
            tagesWechsel = True
            frmHintergrund.Pfade()                          'prüft ob Arbeitspfade noch OK sind
        End If
        If Minute(Now) = 2 And Hour(Now) = 0 And tagesWechsel Then tagesWechsel = False

        'Das automatische (regelmäßige) Lesen und Abspeichern der Messparameter wird geprüft
        If My.Settings.LeseIntervall > 1 Then
            ' With LeseIntervall 5, a read happens at minutes 0, 5, 10 …; geLesen blocks repeats
            ' in that minute and is cleared one minute later at 1, 6, 11 …, ready for the next
            ' match.
            If Minute(Now) Mod My.Settings.LeseIntervall = 0 And geLesen = False Then
                If My.Settings.AktiveKanäle > 0 Then Aktualisierung(False)
                geLesen = True
            End If
            If (Minute(Now) - 1) Mod My.Settings.LeseIntervall = 0 Then
                geLesen = False
            End If
        Else
            If ZeitZähler / 60 Mod My.Settings.LeseIntervall = 0 Then Aktualisierung(False)
        End If
        ' The same once-per-matching-minute latch as for reading, using geSpeichert and
        ' SpeicherIntervall and saving through Aktualisierung(True).
        If My.Settings.SpeicherIntervall > 1 Then
            If Minute(Now) Mod My.Settings.SpeicherIntervall = 0 And geSpeichert = False Then
                If My.Settings.AktiveKanäle > 0 Then Aktualisierung(True)
                geSpeichert = True
            End If
            If (Minute(Now) - 1) Mod My.Settings.SpeicherIntervall = 0 Then
                geSpeichert = False
            End If
        Else
            If ZeitZähler / 60 = My.Settings.SpeicherIntervall Then Aktualisierung(True)
        End If

        ' Ab hier: Test auf serielle Fehler
        ' wenn serielle Probleme bestehen, soll dies auf der Seite angezeigt werden
        If ComPortError Then
            ' Each tick swaps the port-problem button between red-on-control and white-on-red, so
            ' it blinks while ComPortError stays set.
            If frmHintergrund.tsmbtnPortProblem.BackColor = Color.FromKnownColor(KnownColor.Control) Then
                frmHintergrund.tsmbtnPortProblem.BackColor = Color.Red
                frmHintergrund.tsmbtnPortProblem.ForeColor = Color.White
            Else
                frmHintergrund.tsmbtnPortProblem.BackColor = Color.FromKnownColor(KnownColor.Control)
                frmHintergrund.tsmbtnPortProblem.ForeColor = Color.Red
            End If
        End If

        'Alle 10 Minuten soll individuell geprüft werden, ob die Zeit um ist (muss in der Zeitgesteuerten prüfung
        'bleiben, denn die andere Prüfung wird bei jedem Speichervorgang ausgeführt. 
        If Minute(Now) Mod 10 = 0 Then PrüfeAbbruch()

        'Jede Nacht um 01:05 sollen neue Updates gezogen werden, sofern das Update-Intervall
        'seit dem letzten Versuch verstrichen ist
        If My.Settings.AutoUpdate Then
            If My.Settings.letzterUpdateVersuch.AddDays(My.Settings.UpdateIntervall) < Now Then
                ' The update may fire at 01:05:00, 01:05:10 and so on, but setting
                ' letterUpdateVersuch to now makes the date check above fail for the rest of that
                ' minute when UpdateIntervall is positive.
                If Hour(Now) = 1 And Minute(Now) = 5 And Second(Now) Mod 10 = 0 Then
                    frmHintergrund.LadeUpdate()
                    logData(Now & " - LadeUpdate")
                    frmHintergrund.prüfeUpdate()
                    logData(Now & " - prüfeUpdate")
                    My.Settings.letzterUpdateVersuch = Now
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends running series for three reasons: the end date has passed, the temperature has dropped
    ''' by TempDifferenz below the maximum, or it is above 60. Each end calls abSchluss, shows a
    ''' message and tooltip, and saves the reason and time. Nothing is checked while TestGerät is
    ''' set.
    ''' </summary>
    Private Sub PrüfeAbbruch()

        For iCounter As Short = 1 To 8
            If Not My.Settings.TestGerät Then
                If My.Settings.ProbenName(iCounter) <> "" And My.Settings.AbSchluss(iCounter) <> "1" Then
                    ' A finished series (AbSchluss "1") is not checked again, so its reason, time and log line are written once.
                    If CDate(My.Settings.ProbenEnde(iCounter)) <= Now Then
                        abSchluss(iCounter)     'Kanal ist Inaktiv
                        txtAktuell.Text = ÜSichtTXTAktuellText11 & My.Settings.ProbenName(iCounter) & ÜSichtTXTAktuellText12
                        ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & iCounter).Controls("lblAlarm" & iCounter), ÜSichtPNLKanalTTip1)
                        Dim tmp As String = Now.ToString
                        tmp = tmp & " - Abschluss Messreihe " & My.Settings.ProbenName(iCounter)
                        tmp = tmp & " an Kanal " & iCounter & " (10 Tage erreicht)"
                        logData(tmp)
                        My.Settings.AbSchluss(iCounter) = "1"
                        My.Settings.ProbenAbschlussZeit(iCounter) = Now
                        My.Settings.ProbenAbschlussGrund(iCounter) = "10 Tage erreicht"
                        My.Settings.Save()
                    Else
                        'Zeit bis zum Abschluss auf der Schaltfläche anzeigen
                        Dim LaufzeitRestlich As TimeSpan = CDate(My.Settings.ProbenEnde(iCounter)) - Now
                        ' Shows the remaining run time as days plus hours:minutes; 2 days, 3 hours
                        ' and 7 minutes gives "2" and "03:07".
                        pnlGesamt.Controls("pnlKanal" & iCounter).Controls("txtRestTage" & iCounter).Text =
                            LaufzeitRestlich.Days.ToString
                        pnlGesamt.Controls("pnlKanal" & iCounter).Controls("txtRestHMin" & iCounter).Text =
                            Format(LaufzeitRestlich.Hours, "00") & ":" & Format(LaufzeitRestlich.Minutes, "00")

                        If pnlGesamt.Controls("pnlKanal" & iCounter).Controls("txtMaxTemp" & iCounter).Text <> "" Then
                            ' Temperatur gefallen um Delta T
                            If My.Settings.AbbruchBeiDeltaT And Alarm(iCounter) = False Then
                                ' With a maximum of 45.0 and TempDifferenz 5, a reading below 40.0
                                ' ends the series. Skipping channels already in alarm keeps an
                                ' alarmed channel running.
                                If AbleseWert(iCounter) < (CDec(pnlGesamt.Controls("pnlKanal" & iCounter).Controls("txtMaxTemp" & iCounter).Text) - My.Settings.TempDifferenz) Then
                                    abSchluss(iCounter)     'Kanal ist Inaktiv
                                    txtAktuell.Text = ÜSichtTXTAktuellText11 & My.Settings.ProbenName(iCounter) & _
                                        ÜSichtTXTAktuellText12
                                    ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & iCounter).Controls("lblAlarm" & iCounter),
                                        ÜSichtPNLKanalTTip2 & My.Settings.TempDifferenz & " k")
                                    Dim tmp As String = Now.ToString
                                    tmp = tmp & " - Abschluss Messreihe " & My.Settings.ProbenName(iCounter)
                                    tmp = tmp & " an Kanal " & iCounter & " (Temperaturdifferenz überschritten)"
                                    logData(tmp)
                                    My.Settings.AbSchluss(iCounter) = "1"
                                    My.Settings.ProbenAbschlussZeit(iCounter) = Now
                                    My.Settings.ProbenAbschlussGrund(iCounter) = "Temperaturdifferenz (" &
                                        My.Settings.TempDifferenz & " K) überschritten"
                                    My.Settings.Save()
                                End If
                            End If
                        End If
                        ' This check follows the delta-T check in the same pass, so both can fire.
                        ' The log line is then written only once, while time and reason are
                        ' overwritten with the >60 °C values.
                        If AbleseWert(iCounter) > 60 And My.Settings.RG1Abbruch Then
                            ' Messung abbrechen wenn Temperatur > 60°C
                            abSchluss(iCounter)     'Kanal ist Inaktiv
                            txtAktuell.Text = ÜSichtTXTAktuellText31 & My.Settings.ProbenName(iCounter) & _
                                ÜSichtTXTAktuellText32
                            ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & iCounter).Controls("lblAlarm" & iCounter),
                                ÜSichtPNLKanalTTip3)
                            If My.Settings.AbSchluss(iCounter) <> "1" Then
                                Dim tmp As String = Now.ToString
                                tmp = tmp & " - Abschluss Messreihe " & My.Settings.ProbenName(iCounter)
                                tmp = tmp & " an Kanal " & iCounter & " (>60°C)"
                                logData(tmp)
                            End If
                            My.Settings.AbSchluss(iCounter) = "1"
                            My.Settings.ProbenAbschlussZeit(iCounter) = Now
                            My.Settings.ProbenAbschlussGrund(iCounter) = "Temperatur >60°C"
                            My.Settings.Save()
                        End If

                    End If
                End If
            End If
        Next
    End Sub

    Private Sub tmrDatenProblem_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDatenProblem.Tick
        ' Stopping first makes this a single retry of DatenSpeichern each time the timer is
        ' started.
        tmrDatenProblem.Stop()
        DatenSpeichern()
    End Sub

    Private Sub tmrAlarm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAlarm.Tick
        'Der Zweck dieser Prozedur ist lediglich in dem lblAlarm soll jede sekunde das Symbol von rot zu gelb
        'und wieder zurück gewechselt werden. Da der gelbe Text schlecht lesbar ist, wird beim Leeren der Text
        'bzw. beim anhalten einfach das Ausrufezeichen in rot hergestellt
        For iCounter As Short = 1 To 8
            ' Only channels with an active alarm blink; toggling between "!" and an empty text
            ' gives one change per tick.
            If Alarm(iCounter) Then
                pnlGesamt.Controls("pnlKanal" & iCounter).Controls("lblAlarm" & iCounter).Text =
                    IIf(pnlGesamt.Controls("pnlKanal" & iCounter).Controls(
                        "lblAlarm" & iCounter).Text = "!", "", "!")
            End If
        Next
    End Sub

    Private Sub tmrKanalStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrKanalStart.Tick
        startZähler += 1S
        ' Counting from 0, the eleventh tick stops the timer and does one save. The counter is
        ' reset so the next start waits the full count again.
        If startZähler > 10S Then
            tmrKanalStart.Stop()
            Aktualisierung(True)
            startZähler = 0
        End If
    End Sub

    Private Sub tmrPortError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPortError.Tick
        ' Counting from 0, the port error display is cleared on the seventh tick. Until then
        ' ComPortError keeps the button blinking in tmrZeit_Tick.
        If PortError > 5S Then
            tmrPortError.Stop()
            PortError = 0
            ComPortError = False
            frmHintergrund.tsmbtnPortProblem.Visible = False
        Else
            PortError += 1S
        End If
    End Sub

    ''' <summary>
    ''' Always reads new values. It only saves when speichern is True and the device is either a
    ''' real one or a test device set to save; And binds before Or, so each pair is checked
    ''' separately.
    ''' </summary>
    Public Sub Aktualisierung(ByVal speichern As Boolean)
        Messwerte()
        If My.Settings.TestMitSpeichern And speichern Or _
            Not My.Settings.TestGerät And speichern Then
            ' Resetting ZeitZähler restarts the seconds count used for the short one-minute
            ' intervals in tmrZeit_Tick.
            ZeitZähler = 0
            DatenSpeichern()
            txtZuletztGespeichert.Text = Format(Now, "T")

            ' An open history form is redrawn and reloads the channel held in KanalZeiger so it
            ' shows the values just saved.
            If frmVerlauf.Created Then
                frmVerlauf.Invalidate()
                frmVerlauf.DatenLesen(KanalZeiger)
            End If
        End If
    End Sub

End Class
