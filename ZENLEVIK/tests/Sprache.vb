Imports System.IO
Imports System.Globalization
Imports ZENLEVIK

''' <summary>The language choice at the first start, the switch by menu and toolbar, and a later start.</summary>
Public Class Sprache

    ''' <summary>
    ''' Looks up a resource string in the given culture rather than the thread's culture. The tests
    ''' can then read the expected texts of any language, whatever the program has switched to.
    ''' </summary>
    Private Shared Function Text(ByVal name As String, ByVal sprache As String) As String
        Return Global.ZENLEVIK.My.Resources.ZENLEVIK.ResourceManager.GetString(name, New CultureInfo(sprache))
    End Function

    ''' <summary>The highlighted flag is told apart from the plain one by the pixel in its middle.</summary>
    Private Shared Function Farbe(ByVal bild As Image) As Color
        ' Reads the pixel at the integer centre of the image, so a 32 by 24 image gives pixel (16,
        ' 12). The cast needs the image to be a Bitmap.
        Return CType(bild, Bitmap).GetPixel(bild.Width \ 2, bild.Height \ 2)
    End Function

    ''' <summary>
    ''' Reads form controls, so callers wrap it in Ausführen. Formulare.frmÜbersicht is read inside,
    ''' so the check applies to whichever overview instance is current after a switch.
    ''' </summary>
    Private Shared Sub ZeigtSprache(ByVal haupt As frmHintergrund, ByVal sprache As String)
        ' The File menu text must differ from the German one. Otherwise a form that never left
        ' German would pass. This also means "de" itself cannot be checked with this helper.
        Assert.NotEqual(Text("MenüDatei", "de"), Text("MenüDatei", sprache))
        Assert.Equal(Text("MenüDatei", sprache), haupt.mnuDatei.Text)
        Assert.Equal(Text("mnuOptionen", sprache), haupt.mnuOptionen.Text)
        Dim übersicht As frmÜbersicht = Formulare.frmÜbersicht
        Assert.True(übersicht.Visible)
        ' The channel label is the resource caption followed by the channel number, so channel 1
        ' reads as the caption plus " 1".
        Assert.Equal(Text("ÜSichtLBLKanal", sprache) & " 1", übersicht.lblKanal1.Text)
        Assert.Equal(Text("ÜSichtLBLAktTemp", sprache), übersicht.lblAktTemp8.Text)
        Assert.Equal(Text("ÜSichtLBLUhrzeit", sprache), übersicht.lblUhrzeit.Text)
    End Sub

    ''' <summary>
    ''' NeuStart is set and saved after the reset, so opening the main window runs the first-start
    ''' path. The three answers are given in the order the dialogs come up: the language choice, the
    ''' hint message box and the setup form.
    ''' </summary>
    <Fact>
    Public Sub ErsterStart_FlaggeWählenHinweisSetupDannÜbersichtInDerSprache()
        Grundeinstellungen()
        Einstellungen.NeuStart = True
        Einstellungen.Save()
        Antwort(Sub(f)
                    Dim wahl As frmSprachWahl = CType(f, frmSprachWahl)
                    ' OK starts disabled and is enabled only once a flag is chosen.
                    Assert.False(wahl.btnOK.Enabled)
                    wahl.rdb_en.PerformClick()
                    Assert.True(wahl.btnOK.Enabled)
                    ' The chosen flag shows its highlighted image (en_1) while the others keep
                    ' their plain image, and the two are told apart by their middle pixel.
                    Assert.Equal(Farbe(Global.ZENLEVIK.My.Resources.ZENLEVIK.en_1), Farbe(wahl.rdb_en.Image))
                    Assert.Equal(Farbe(Global.ZENLEVIK.My.Resources.ZENLEVIK.de), Farbe(wahl.rdb_de.Image))
                    wahl.btnOK.PerformClick()
                End Sub)
        Antwort(DialogResult.OK)
        ' Saving the setup ends the first start, which is why NeuStart is false afterwards.
        Antwort(Sub(f) CType(f, frmSetup).btnSpeichern.PerformClick())
        Dim haupt As frmHintergrund = Hauptfenster()
        ' No prepared answer may be left over; a leftover would mean a dialog did not come up.
        Assert.Equal(0, OffeneAntworten())
        Assert.Contains(Text("HintNeuStartCaption", "en") & " | " & Text("HintNeuStartText", "en"), Dialoge)
        Assert.Equal("en", Einstellungen.Sprache)
        Assert.False(Einstellungen.NeuStart)
        Ausführen(Sub() ZeigtSprache(haupt, "en"))
    End Sub

    ''' <summary>
    ''' Switching by menu builds a new overview instance. Picking the language already active, by
    ''' flag or by menu, keeps the same instance.
    ''' </summary>
    <Fact>
    Public Sub Umschalten_MenüUndFlaggeWechselnTexteUndÖffnenDieÜbersichtNeu()
        Grundeinstellungen()
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub()
                      Dim vorher As frmÜbersicht = Formulare.frmÜbersicht
                      haupt.mnuFranzösisch.PerformClick()
                      Assert.NotSame(vorher, Formulare.frmÜbersicht)
                      ZeigtSprache(haupt, "fr")
                      Assert.True(haupt.mnuFranzösisch.Checked)
                      Assert.False(haupt.mnuDeutsch.Checked)
                      Assert.Equal(Farbe(Global.ZENLEVIK.My.Resources.ZENLEVIK.fr_1), Farbe(haupt.tsmFr.Image))
                      Assert.Equal(Farbe(Global.ZENLEVIK.My.Resources.ZENLEVIK.de), Farbe(haupt.tsmDe.Image))
                      Assert.Equal("fr", Einstellungen.Sprache)

                      vorher = Formulare.frmÜbersicht
                      haupt.tsmFr.PerformClick()
                      Assert.Same(vorher, Formulare.frmÜbersicht)

                      ' Each tuple holds a toolbar flag, the menu item of the same language and
                      ' the language code. The flag switches the language, then the menu item for
                      ' that same language must leave the overview instance alone.
                      For Each sprache In {(haupt.tsmEn, haupt.mnuEnglisch, "en"), (haupt.tsmCn, haupt.mnuChinesisch, "zh")}
                          sprache.Item1.PerformClick()
                          ZeigtSprache(haupt, sprache.Item3)
                          Assert.True(sprache.Item2.Checked)
                          vorher = Formulare.frmÜbersicht
                          sprache.Item2.PerformClick()
                          Assert.Same(vorher, Formulare.frmÜbersicht)
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub SpätererStart_ÖffnetInDerGespeichertenSprache()
        Grundeinstellungen()
        ' The language is saved before the window opens, so Load reads "es" and no choice dialog
        ' appears.
        Einstellungen.Sprache = "es"
        Einstellungen.Save()
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub()
                      ZeigtSprache(haupt, "es")
                      Assert.True(haupt.mnuSpanisch.Checked)
                  End Sub)
    End Sub

    ''' <summary>The setup's cancel ends the program (End), so this start is the program's own process.</summary>
    <Fact>
    Public Sub ErsterStart_SetupAbbrechenZeigtHinweisUndEndet()
        ' A fresh HOME under the temp folder gives the started program empty user settings, so it
        ' goes through its first start.
        Dim heim As String = Path.Combine(Path.GetTempPath(), "zenlevik-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(heim)
        ' The program is started through the script at the repository root, as a separate process,
        ' because its End would otherwise end the test runner.
        Dim info As New ProcessStartInfo(Path.Combine(Wurzel, "zenlevik.sh")) With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = heim
        Dim programm As Process = Process.Start(info)
        Try
            ' Each step waits for a window with exactly that name and then clicks at a fixed point
            ' relative to it. The titles are matched in the German resource texts.
            Fenster("^Sprachauswahl$", "mousemove --window %1 44 57 click 1")
            Fenster("^OK$", "mousemove --window %1 5 5 click 1")
            Fenster("^" & Text("HintNeuStartCaption", "de") & "$", "")
            Fenster("^OK$", "mousemove --window %1 5 5 click 1")
            Fenster("^" & Text("SetupText", "de") & "$", "")
            Fenster("^" & Text("SetupBTNAbbrechen", "de") & "$", "mousemove --window %1 5 5 click 1")
            Fenster("^" & Text("HintEinstAbbruchCaption", "de") & "$", "")
            Fenster("^OK$", "mousemove --window %1 5 5 click 1")
            ' After the last OK the program must end by itself within 10 seconds.
            Assert.True(programm.WaitForExit(10000))
        Finally
            ' Runs even when a window never came: a process still running is killed and the
            ' temporary HOME is removed.
            If Not programm.HasExited Then programm.Kill()
            Directory.Delete(heim, True)
        End Try
    End Sub
End Class
