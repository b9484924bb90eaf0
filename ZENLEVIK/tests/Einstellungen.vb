Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports ZENLEVIK

''' <summary>
''' The setup, the internal settings behind it, the system start entry, single instance, the data folder
''' in the file manager (the explorer.exe stand-in) and the help menu.
''' </summary>
Public Class Optionen

    ''' <summary>Waits for the stand-in's window on the folder and closes it.</summary>
    Private Shared Sub OrdnerFenster(ByVal ordner As String)
        ' With --sync, xdotool blocks until a visible window titled exactly with the folder
        ' exists, then kills it. The ^ and $ anchor the name, and backslashes become slashes so a
        ' Windows-style path matches the title.
        Xdotool("search --sync --onlyvisible --name ""^" & ordner.Replace("\", "/") & "$"" windowkill")
    End Sub

    ''' <summary>Opens the setup from the main window's gear, as a user does.</summary>
    Private Shared Function Setup() As frmSetup
        Dim haupt As frmHintergrund = Hauptfenster()
        ' The click and the read of Formulare.frmSetup sit in one Ausführen call, so the form
        ' returned is the one the click just opened.
        Return Ausführen(Function()
                             haupt.tsmOptionen.PerformClick()
                             Return Formulare.frmSetup
                         End Function)
    End Function

    <Fact>
    Public Sub Setup_FülltAusDenEinstellungenSpeichertAllesUndZeigtDieÜbersicht()
        ' A fresh folder each run keeps files from an earlier run from hiding whether the save
        ' created the new data folder checked further down.
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "zenlevik-setup")
        If Directory.Exists(ordner) Then Directory.Delete(ordner, True)
        Directory.CreateDirectory(ordner)
        File.WriteAllText(ordner & "/werte.txt", "20")
        ' The logger script gets the device path and the file with the value 20. The device link
        ' is awaited below before the setup is opened.
        Dim logger As Process = Process.Start("sh", Wurzel & "/stubs/logger.sh /dev/ttyUSB6 " & ordner & "/werte.txt")
        Try
            Grundeinstellungen()
            Hauptfenster()      ' first, as Globale takes its offset from the lab temperature once, when first used
            With Einstellungen
                ' These values are saved before the setup opens, so every field the setup shows
                ' must come from the stored settings.
                .ComPort = "/dev/ttyUSB6" : .Drucker = "PDF" : .GrafikFormat = "W3C Portable Network Graphics (*.png)"
                .SpeicherIntervall = 60 : .AusdruckAmEnde = True : .AbbruchBeiDeltaT = False : .SystemStart = False : .LaborTemp = 23
                .Save()
            End With
            ' The setup lists the serial ports when it opens, so the device must exist first or
            ' the port assertions below fail. If the link never appears, this loop waits forever.
            While Not File.Exists("/dev/ttyUSB6")
                Threading.Thread.Sleep(100)
            End While
            Dim f As frmSetup = Setup()
            Ausführen(Sub()
                          Assert.Contains("/dev/ttyUSB6", f.cboComPort.Items.Cast(Of String))
                          Assert.Equal("/dev/ttyUSB6", f.cboComPort.Text)
                          Assert.Contains("PDF", f.cboDrucker.Items.Cast(Of String))
                          Assert.Equal("PDF", f.cboDrucker.Text)
                          Assert.Equal("W3C Portable Network Graphics (*.png)", f.cboGrafikFormat.Text)
                          Assert.Equal(Einstellungen.SpeicherPfad, f.txtSpeicherPfad.Text)
                          Assert.Equal("60", f.cboSpeicherIntervall.Text)
                          Assert.True(f.cboSpeicherIntervall.Enabled)
                          Assert.True(f.chkAusdruckAmEnde.Checked)
                          Assert.False(f.chkAbbruchBeiDeltaT.Checked)
                          Assert.False(f.chkSystemStart.Checked)
                          ' Single instance and the title "Tests" are not set here, so these two
                          ' checks see the state left before this test.
                          Assert.False(f.chkEinzelInstanz.Checked)
                          Assert.Equal("Tests", f.txtTitel.Text)
                          Assert.Equal(23D, f.numLaborTemp.Value)

                          ' These edits come before the failed save and must still reach the
                          ' stored settings at the final save, checked after Reload.
                          f.chkAusdruckAmEnde.Checked = False
                          f.cboGrafikFormat.Text = "Bitmap (*.bmp)"
                          f.cboSpeicherIntervall.Text = "120"
                          f.numLaborTemp.Value = 25
                          ' an empty path: the error is shown, nothing is kept, the setup stays open
                          Dim pfad As String = Einstellungen.SpeicherPfad
                          f.txtSpeicherPfad.Text = ""
                          ' OK answers the error message that the empty path brings up.
                          Antwort(DialogResult.OK)
                          f.btnSpeichern.PerformClick()
                          Assert.True(f.Visible)
                          ' After the rejected save, both the path and the port keep their old
                          ' stored values.
                          Assert.Equal({pfad, "/dev/ttyUSB6"}, {Einstellungen.SpeicherPfad, Einstellungen.ComPort})
                          f.txtSpeicherPfad.Text = ordner & "/neu"
                          ' Answering No to the cancel question keeps the setup open with its
                          ' edits. The question's wording is checked after the block.
                          Antwort(DialogResult.No)
                          f.btnAbbrechen.PerformClick()
                          Assert.True(f.Visible)
                          ' With a valid path the save goes through, which closes the setup and
                          ' brings up the overview.
                          f.btnSpeichern.PerformClick()
                          Assert.False(f.Visible)
                          Assert.True(Formulare.frmÜbersicht.Visible)
                      End Sub)
            Assert.Contains(Global.ZENLEVIK.My.Resources.ZENLEVIK.EinstAbbrechenCaption & " | " & Global.ZENLEVIK.My.Resources.ZENLEVIK.EinstAbbrechenHinweis1 & vbNewLine & Global.ZENLEVIK.My.Resources.ZENLEVIK.EinstAbbrechenHinweis2, Dialoge)
            ' The folder did not exist before, so the save itself must have created it.
            Assert.True(Directory.Exists(ordner & "/neu"))
            ' Reload rereads the stored file, so the checks that follow prove the values were
            ' written, not only held in memory.
            Einstellungen.Reload()
            With Einstellungen
                Assert.Equal(ordner & "/neu", .SpeicherPfad)
                Assert.Equal("/dev/ttyUSB6", .ComPort)
                Assert.Equal("PDF", .Drucker)
                Assert.Equal("Bitmap (*.bmp)", .GrafikFormat)
                Assert.Equal(120, .SpeicherIntervall)
                Assert.False(.AusdruckAmEnde)
                Assert.Equal(25, .LaborTemp)
                Assert.Equal("Tests", .AnwendungsTitel)
            End With
        Finally
            logger.Kill()
            logger.WaitForExit()
            ' Deleting the link after the kill keeps a later test from taking a stale device path
            ' for a live one.
            File.Delete("/dev/ttyUSB6")     ' killed, socat leaves its link, which another pseudo-terminal may take
        End Try
    End Sub

    <Fact>
    Public Sub Setup_SpeicherIntervallGesperrtWährendEinerMessreihe()
        Grundeinstellungen()
        ' One active channel counts as a running series, so the setup must open with the interval
        ' locked.
        Einstellungen.AktiveKanäle = 1
        Ausführen(Sub()
                      Formulare.frmSetup.Show()
                      Assert.False(Formulare.frmSetup.cboSpeicherIntervall.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Systemstart_RunWertHältDenExePfadOderLeer()
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(frmHintergrund).Assembly.Location), "ZENLEVIK.exe")
        Dim wert As Func(Of Object) = Function() Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "ZENLEVIK", Nothing)
        ' True runs first, so the False pass shows an existing Run entry being emptied rather than
        ' one never written.
        For Each an As Boolean In {True, False}
            Grundeinstellungen()
            Dim f As frmSetup = Setup()
            Ausführen(Sub()
                          f.chkSystemStart.Checked = an
                          f.btnSpeichern.PerformClick()
                      End Sub)
            Assert.Equal(an, Einstellungen.SystemStart)
            ' When on, the value is the full path of ZENLEVIK.exe next to the program's assembly.
            ' When off, it is an empty string.
            Assert.Equal(If(an, exe, ""), wert())
        Next
    End Sub

    <Fact>
    Public Sub Spezial_VersteckterEintragZeigtSpeichertUndSetztTestgerätZurück()
        Grundeinstellungen()
        With Einstellungen
            ' Each value differs from what the checks would otherwise find, and an update interval
            ' of 0 is expected to show as "nie".
            .LeseIntervall = 3 : .TempDifferenz = 4 : .RG1Abbruch = False : .UpdateIntervall = 0 : .SpeicherIntervall = 30
            .letzterUpdateVersuch = New Date(2024, 3, 5) : .Save()
        End With
        Dim einstellung As frmSetup = Setup()
        ' The point is 20 pixels in from the bottom right corner of the setup's client area,
        ' turned into screen coordinates for xdotool.
        Dim punkt As Point = Ausführen(Function() einstellung.PointToScreen(New Point(einstellung.ClientSize.Width - 20, einstellung.ClientSize.Height - 20)))
        Xdotool("mousemove " & punkt.X & " " & punkt.Y & " click --repeat 2 --delay 100 1")
        Warten(500)
        ' A plain double click there must not open the hidden form. Only the double click with
        ' Ctrl held, next, does.
        Assert.False(Ausführen(Function() Application.OpenForms.OfType(Of frmSpezial)().Any()))
        Xdotool("keydown ctrl click --repeat 2 --delay 100 1 keyup ctrl")
        Warten(500)
        Dim f As frmSpezial = Ausführen(Function() Application.OpenForms.OfType(Of frmSpezial)().Single())
        Ausführen(Sub()
                      Assert.True(f.Visible)
                      Assert.Equal("3", f.cboDatenHolen.Text)
                      Assert.Equal("4", f.cboTempDifferenz.Text)
                      Assert.False(f.chkRG1Abbruch.Checked)
                      Assert.Equal("nie", f.cboAutoUpdate.Text)
                      ' The date is compared in the current culture's short date form ("d"), as
                      ' the form formats it.
                      Assert.Equal(Format(New Date(2024, 3, 5), "d"), f.txtLetztesUpdate.Text)
                      Assert.Equal("30", f.cboDatenSpeichern.Text)
                      ' The save interval stays locked until the test device box is ticked.
                      Assert.False(f.cboDatenSpeichern.Enabled)
                      Assert.Equal(Einstellungen.UserConfig, f.txtPfadUserConfig.Text)

                      f.chkTestGerät.Checked = True
                      Assert.True(f.cboDatenSpeichern.Enabled)
                      f.cboDatenSpeichern.Text = "5"
                      ' Unticking the test device box puts the interval back to the stored 30,
                      ' dropping the 5 just typed.
                      f.chkTestGerät.Checked = False
                      Assert.Equal("30", f.cboDatenSpeichern.Text)
                  End Sub)
        ' Reload shows that ticking and unticking the box wrote nothing to the stored settings.
        Einstellungen.Reload()
        Assert.False(Einstellungen.TestGerät)
        Assert.Equal(30, Einstellungen.SpeicherIntervall)
        Ausführen(Sub()
                      f.chkTestGerät.Checked = True
                      f.cboDatenSpeichern.Text = "5"
                      f.cboTempDifferenz.SelectedItem = "7"
                      f.chkRG1Abbruch.Checked = True
                      f.cboDatenHolen.SelectedItem = "2"
                      ' No to the cancel question keeps the form open, and the following save
                      ' stores every edit at once.
                      Antwort(DialogResult.No)
                      f.btnAbbrechen.PerformClick()
                      Assert.True(f.Visible)
                      f.btnSpeichern.PerformClick()
                      Assert.False(f.Visible)
                  End Sub)
        Assert.Contains("Achtung Abbruch! | Änderungen werden nicht gespeichert! Wirklich Abbrechen?", Dialoge)
        Einstellungen.Reload()
        With Einstellungen
            Assert.True(.TestGerät)
            Assert.Equal(5, .SpeicherIntervall)
            Assert.Equal(7D, .TempDifferenz)
            Assert.True(.RG1Abbruch)
            Assert.Equal(2S, .LeseIntervall)
            ' The update interval was never touched in the form, so it keeps the 0 saved at the
            ' start.
            Assert.Equal(0, .UpdateIntervall)
        End With
    End Sub

    <Fact>
    Public Sub Spezial_UpdateIntervallZahlStattNie()
        Grundeinstellungen()
        Dim f As frmSpezial = Ausführen(Function()
                                            Formulare.frmSpezial.Show()
                                            Return Formulare.frmSpezial
                                        End Function)
        ' a text that is no number: said so, nothing kept, the form stays open
        Antwort(DialogResult.OK)
        Ausführen(Sub()
                      f.cboDatenHolen.SelectedItem = "2"
                      f.cboAutoUpdate.Text = "x"
                      f.btnSpeichern.PerformClick()
                      Assert.True(f.Visible)
                  End Sub)
        Assert.Equal("Achtung Eingabe! | Falsche Eingabe! Bitte geben Sie nur Zahlen ein.", Dialoge.Last())
        ' The read interval was changed to 2 in the form, but it stays 5 in the settings, so
        ' nothing at all is written when one field is invalid.
        Assert.Equal(5S, Einstellungen.LeseIntervall)
        Ausführen(Sub()
                      f.cboAutoUpdate.SelectedItem = "14"
                      f.btnSpeichern.PerformClick()
                  End Sub)
        ' Once the update field holds a number, both it and the read interval edited earlier are
        ' stored.
        Assert.Equal(14, Einstellungen.UpdateIntervall)
        Assert.Equal(2S, Einstellungen.LeseIntervall)
    End Sub

    <Fact>
    Public Sub Datenordner_SymbolleisteMenüUndBenutzerpfadÖffnenDieOrdneranzeige()
        ' The explorer script's folder goes first on PATH, so opening the data folder runs it and
        ' it shows a window titled with that folder.
        Environment.SetEnvironmentVariable("PATH", Wurzel & "/stubs/explorer:" & Environment.GetEnvironmentVariable("PATH"))
        Grundeinstellungen()
        Dim haupt As frmHintergrund = Hauptfenster()
        ' Each way of opening a folder is followed by OrdnerFenster, which blocks until that
        ' folder's window shows and then closes it, so a missing window stalls the test.
        Ausführen(Sub() haupt.tsmExplorer.PerformClick())
        OrdnerFenster(Einstellungen.SpeicherPfad)
        Ausführen(Sub() haupt.mnuExplorer.PerformClick())
        OrdnerFenster(Einstellungen.SpeicherPfad)
        Ausführen(Sub()
                      Formulare.frmSpezial.Show()
                      Formulare.frmSpezial.btnÖffnePfad.PerformClick()
                  End Sub)
        OrdnerFenster(Einstellungen.UserConfig)
    End Sub

    <Fact>
    Public Sub Hilfe_InfoUndHilfedateiDerGewähltenSprache()
        Grundeinstellungen()
        Dim haupt As frmHintergrund = Hauptfenster()
        Dim ordner As String = Path.GetDirectoryName(GetType(frmHintergrund).Assembly.Location)
        Ausführen(Sub()
                      ' Both the Info menu entry and the help toolbar button must show the info
                      ' form. It is closed in between so the second check shows a fresh open.
                      haupt.mnuInfo.PerformClick()
                      Assert.True(Formulare.frmInfo.Visible)
                      Formulare.frmInfo.Close()
                      haupt.tsmHilfe.PerformClick()
                      Assert.True(Formulare.frmInfo.Visible)
                  End Sub)
        ' An empty fr.chm is enough for the French help file to count as present. With no es.chm,
        ' Spanish must fall back to en.chm.
        File.WriteAllText(ordner & "/fr.chm", "")
        Try
            For Each sprache As String In {"fr", "es"}
                Ausführen(Sub()
                              If sprache = "fr" Then haupt.mnuFranzösisch.PerformClick() Else haupt.mnuSpanisch.PerformClick()
                              Assert.Equal(ordner & If(sprache = "fr", "/fr.chm", "/en.chm"), haupt.meineHilfe.HelpNamespace.Replace("\", "/"))
                              ' The three help entries are clicked with each chosen file, and any
                              ' exception they throw fails the test.
                              haupt.mnuInhalt.PerformClick()
                              haupt.mnuIndex.PerformClick()
                              haupt.mnuSuchen.PerformClick()
                          End Sub)
            Next
        Finally
            ' The file is removed in Finally so later tests see no French help file.
            File.Delete(ordner & "/fr.chm")
        End Try
    End Sub

    ''' <summary>
    ''' The program started twice as a user starts it, both with README's command under one HOME: with
    ''' single instance on, the second start says the program runs already and ends. In the first,
    ''' switching single instance on and off again asks for a title, then for a restart, and ends it;
    ''' the settings it never changed keep their values.
    ''' </summary>
    <Fact>
    Public Sub Einzelinstanz_ZweiterStartEndet_UmschaltenFragtTitelUndBeendet()
        Grundeinstellungen()
        Dim heim As String = Path.Combine(Path.GetTempPath(), "zenlevik-einzel")
        If Directory.Exists(heim) Then Directory.Delete(heim, True)
        ' The folder name uses the SHA-1 of the executable's file URL, written as lowercase hex.
        ' This is the path the started program's user.config is expected at.
        Dim hash As String = String.Concat(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes("file://" & Wurzel & "/bin/ZENLEVIK.exe")).Select(Function(b) b.ToString("x2")))
        Dim datei As String = heim & "/.local/share/ZENLEVIK/ZENLEVIK.exe_Url_" & hash & "/user.config"
        Directory.CreateDirectory(Path.GetDirectoryName(datei))
        ' Each call writes a small user.config holding only NeuStart as False and EinzelInstanz as
        ' given. The Boolean is joined as "True" or "False".
        Dim schreibe As Action(Of Boolean) = Sub(einzeln) File.WriteAllText(datei,
            "<?xml version=""1.0"" encoding=""utf-8""?><configuration><configSections><sectionGroup name=""userSettings"" type=""System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"">" &
            "<section name=""ZENLEVIK.My.MySettings"" type=""System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"" requirePermission=""false"" /></sectionGroup></configSections>" &
            "<userSettings><ZENLEVIK.My.MySettings><setting name=""NeuStart"" serializeAs=""String""><value>False</value></setting>" &
            "<setting name=""EinzelInstanz"" serializeAs=""String""><value>" & einzeln & "</value></setting></ZENLEVIK.My.MySettings></userSettings></configuration>")
        ' HOME points at the temporary folder, so both started programs read and write the same
        ' user.config and not the real one.
        Dim starte As Func(Of Process) = Function()
                                             Dim info As New ProcessStartInfo(Wurzel & "/zenlevik.sh") With {.UseShellExecute = False}
                                             info.EnvironmentVariables("HOME") = heim
                                             Return Process.Start(info)
                                         End Function
        ' The first program starts with single instance off. Its main window is awaited before the
        ' file is changed.
        schreibe(False)
        Dim erster As Process = starte()
        Try
            Xdotool("search --sync --onlyvisible --name Rottegradbestimmung")
            ' Single instance is switched on only in the file before the second start, so the
            ' second program sees it on while the first is already running.
            schreibe(True)
            Dim zweiter As Process = starte()
            MeldungBestätigen()
            ' The second program must end within ten seconds, while the first must still run.
            Assert.True(zweiter.WaitForExit(10000))
            Assert.False(erster.HasExited)

            ' The main window is brought to the front and sent the key "o", and the test then
            ' waits for the window titled Einstellungen.
            Xdotool("search --onlyvisible --name Rottegradbestimmung windowactivate --sync key o")
            Dim fenster As String = Xdotool("search --sync --onlyvisible --name ^Einstellungen$")
            ' The coordinates are pixel offsets inside the Einstellungen window and depend on its
            ' layout. The box at 50,441 is clicked twice, once to tick it and once to untick it.
            Xdotool("mousemove --window " & fenster & " 50 441 click 1 sleep 1 click 1 mousemove --window " & fenster & " 207 663 click 1")
            Xdotool("search --sync --onlyvisible --name ^Anwendungstitel$ type Labor2")
            Xdotool("key Return")
            ' Confirming the restart question ends the first program, which must exit within ten
            ' seconds.
            MeldungBestätigen()
            Assert.True(erster.WaitForExit(10000))
            ' The saved file is read back as a map from each setting's name to its trimmed value.
            Dim gespeichert = XDocument.Load(datei).Descendants("setting").ToDictionary(Function(s) s.@name, Function(s) s.Value.Trim())
            Assert.Equal("False", gespeichert("EinzelInstanz"))
            Assert.Equal("Labor2", gespeichert("AnwendungsTitel"))
            ' The graphics format was never changed in the running program, yet it must be written
            ' with this value.
            Assert.Equal("Joint Photographic Experts Group (*.jpg)", gespeichert("GrafikFormat"))
        Finally
            ' A program still running would hold the same HOME and settings for the tests that
            ' follow.
            If Not erster.HasExited Then erster.Kill()
        End Try
    End Sub
End Class
