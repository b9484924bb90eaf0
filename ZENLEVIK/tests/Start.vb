Imports System.IO
Imports ZENLEVIK

Public Class Start

    ''' <summary>
    ''' The main window must show the overview as one of its MDI children. Its title starts with the
    ''' application title "Tests" set by Grundeinstellungen, between the markers "|&gt;" and
    ''' "&lt;|".
    ''' </summary>
    <Fact>
    Public Sub Start_ÖffnetHauptfensterMitÜbersicht()
        Grundeinstellungen()
        Dim haupt As frmHintergrund = Hauptfenster()
        Ausführen(Sub()
                      Assert.True(haupt.Visible)
                      Assert.Contains(Formulare.frmÜbersicht, haupt.MdiChildren)
                      Assert.True(Formulare.frmÜbersicht.Visible)
                      Assert.True(Globale.ÜSichtOffen)
                      Assert.StartsWith("|> Tests <|  " & Global.ZENLEVIK.My.Resources.ZENLEVIK.HintergrundText, haupt.Text)
                  End Sub)
        ' The storage path is kept with backslashes, so they are turned into slashes before
        ' checking that the folder exists.
        Assert.True(Directory.Exists(Einstellungen.SpeicherPfad.Replace("\", "/")))
    End Sub

    ''' <summary>
    ''' Grades step at 30, 40, 50 and 60: a value up to and including a bound keeps the lower grade,
    ''' and 0.1 above it gives the next grade. With the offset of 5, every bound moves up by 5, so
    ''' 35.0 gives "V" and 65.1 gives "I".
    ''' </summary>
    <Fact>
    Public Sub RotteGrad_StufenGrenzenFolgenLaborTemp()
        Grundeinstellungen()
        ' RotteGrad is called on the form thread through the current overview instance.
        Dim grad As Func(Of Decimal, String) = Function(t) Ausführen(Function() Formulare.frmÜbersicht.RotteGrad(t))
        Assert.Equal(0, Globale.RG_Offset)
        Dim erwartet = {(30.0D, "V"), (30.1D, "IV"), (40.0D, "IV"), (40.1D, "III"), (50.0D, "III"), (50.1D, "II"), (60.0D, "II"), (60.1D, "I")}
        For Each paar In erwartet
            Assert.Equal(paar.Item2, grad(paar.Item1))
        Next
        Globale.RG_Offset = 25 - 20
        Try
            For Each paar In erwartet
                Assert.Equal(paar.Item2, grad(paar.Item1 + 5))
            Next
        Finally
            ' RG_Offset lives in the shared Globale state, so it is set back even when an
            ' assertion fails. Otherwise later tests would see shifted grades.
            Globale.RG_Offset = 0
        End Try
    End Sub

    <Fact>
    Public Sub Veröffentlichungsversion_AusManifestNebenDerExe()
        ' Without a manifest beside the exe, the version is the assembly version. With one, the
        ' version attribute is read whatever the attribute order, as the two files show.
        Dim manifest As String = Path.Combine(Path.GetDirectoryName(GetType(frmHintergrund).Assembly.Location), "ZENLEVIK.exe.manifest")
        Assert.Equal(GetType(frmHintergrund).Assembly.GetName().Version.ToString(), Globale.Veröffentlichungsversion())
        Try
            File.WriteAllText(manifest, "<asmv1:assemblyIdentity version=""1.2.3.4"" name=""ZENLEVIK.exe"" />")
            Assert.Equal("1.2.3.4", Globale.Veröffentlichungsversion())
            File.WriteAllText(manifest, "<asmv1:assemblyIdentity name=""ZENLEVIK.exe"" version=""2.0.0.7"" type=""win32"" />")
            Assert.Equal("2.0.0.7", Globale.Veröffentlichungsversion())
        Finally
            ' The manifest is removed so that other tests again get the assembly version.
            File.Delete(manifest)
        End Try
    End Sub

    ''' <summary>
    ''' The reset and Reload leave a clean saved state. A series on channel 3 ending 9 days ahead is
    ''' then saved and read back from disk, as a new start would read it.
    ''' </summary>
    <Fact>
    Public Sub SpätererStart_ZeigtDieLaufendeMessreihe()
        Grundeinstellungen()
        Grundeinstellungen(zurücksetzen:=False)
        Hauptfenster()
        Einstellungen.ProbenName(3) = "Neustartprobe"
        Einstellungen.ProbenEnde(3) = CStr(Now.AddDays(9))
        Einstellungen.Save()
        ' Takes the newest user.config of the test assembly, to prove the name reached the file
        ' and not just memory.
        Dim gespeichert As String = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).
            Where(Function(d) d.Contains("ZENLEVIK.Tests")).OrderBy(Function(d) File.GetLastWriteTime(d)).Last()
        Assert.Contains("Neustartprobe", File.ReadAllText(gespeichert))
        Grundeinstellungen(zurücksetzen:=False)
        Assert.Equal("Neustartprobe", Einstellungen.ProbenName(3))
        Hauptfenster()
        Ausführen(Sub()
                      ' Only channel 3 has a name, so exactly one channel counts as active. Its
                      ' start button shows the Stop text because the series is still running.
                      Assert.Equal(1, Einstellungen.AktiveKanäle)
                      Assert.Equal("Neustartprobe", Formulare.frmÜbersicht.txtBezeichnung3.Text)
                      Assert.Equal(Global.ZENLEVIK.My.Resources.ZENLEVIK.ÜSichtBTNStop, Formulare.frmÜbersicht.btnStart3.Text)
                  End Sub)
    End Sub
End Class
