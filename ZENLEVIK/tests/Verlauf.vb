Imports System.IO
Imports ZENLEVIK
Imports Texte = ZENLEVIK.My.Resources.ZENLEVIK

''' <summary>
''' Chart of a channel and of a data file, its image, clipboard copy, PDF and printout, the stop of a
''' series with its test protocol, and the overview's protocol button.
''' </summary>
Public Class Verlauf
    Implements IDisposable

    ''' <summary>Closes the forms a test left open: an MDI chart still open when the runner ends hangs it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Grundeinstellungen closes every form through Aufräumen before it resets the settings.
        Grundeinstellungen()
    End Sub

    ''' <summary>Writes a series file as DatenSpeichern does: seven readings 30 minutes apart, peak 48.5 °C after 1:30.</summary>
    Private Function Datei(ByVal name As String, ByVal beginn As Date) As String
        Dim pfad As String = Einstellungen.SpeicherPfad.Replace("\", "/") & "/" & name & ".xls"
        ' Tab-separated lines: date and time in the current culture, the value, "30", the order
        ' and sensor numbers, and "True". Reading i lies 30·i minutes after the start, so the peak
        ' 48.5 at i = 3 lies 90 minutes in, shown as "1:30".
        File.WriteAllLines(pfad, {25.0D, 31.5D, 44.0D, 48.5D, 47.0D, 42.0D, 39.5D}.Select(Function(wert, i) Format(beginn.AddMinutes(30 * i), "d") & vbTab & Format(beginn.AddMinutes(30 * i), "T") & vbTab & CStr(wert) & vbTab & "30" & vbTab & " A-17" & vbTab & " F-3" & vbTab & "True"))
        Return pfad
    End Function

    ''' <summary>
    ''' A series on channel 1 begun the given minutes ago, with its file; as a test device, so that the
    ''' clock neither saves nor ends it while the test runs.
    ''' </summary>
    Private Function Kanalreihe(ByVal name As String, Optional ByVal vorMinuten As Integer = 120) As String
        ' Starts from reset settings and pads each per-channel list to 10 entries, so that index 1
        ' can be written. A list holding 3 entries gets 7 empty ones.
        Grundeinstellungen()
        With Einstellungen
            For Each liste In {.ProbenName, .ProbenEnde, .AbSchluss, .MaxTemp, .MaxZeitPunkt, .AuftragsNummer, .MessFühlerNr, .VerantwPrüfer, .ProbenAbschlussZeit, .ProbenAbschlussGrund}
                While liste.Count < 10 : liste.Add("") : End While
            Next
            .ProbenName(1) = name
            ' The end lies 10 days after the series start, and the peak time 90 minutes after it.
            ' With vorMinuten = 120, the series began 2 hours ago and its peak was 30 minutes ago.
            .ProbenEnde(1) = CStr(Now.AddMinutes(-vorMinuten).AddDays(10))
            .MaxTemp(1) = CStr(48.5D)
            .MaxZeitPunkt(1) = CStr(Now.AddMinutes(90 - vorMinuten))
            .AuftragsNummer(1) = "A-17"
            .MessFühlerNr(1) = "F-3"
            .TestGerät = True
            .Save()
        End With
        ' Setting the default instance to Nothing disposes it, so the next access builds a new
        ' chart.
        Ausführen(Sub() Formulare.frmVerlauf = Nothing)
        Hauptfenster()
        ' The file starts at the same moment as the settings series, so its peak matches
        ' MaxZeitPunkt.
        Return Datei(name, Now.AddMinutes(-vorMinuten))
    End Function

    ''' <summary>
    ''' Answers Mono's file or print dialog as a user does, a moment after it opened (a click while Mono's
    ''' file view still makes its thumbnails deadlocks): the path into the name box, then the button.
    ''' </summary>
    Private Sub Dialogknopf(ByVal knopf As String, Optional ByVal pfad As String = Nothing)
        Antwort(Sub(f)
                    ' Pumps messages for about a second, 20 times 50 ms, before touching the
                    ' dialog.
                    For i As Integer = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
                    ' Only when a path is given. First throws if the dialog has no editable combo
                    ' box, and the next line throws if it has no button with that text.
                    If pfad IsNot Nothing Then Steuerelemente(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
                    Steuerelemente(f).OfType(Of Button)().First(Function(b) b.Text = knopf).PerformClick()
                End Sub)
    End Sub

    ''' <summary>Opens a data file through File → Open and returns the chart.</summary>
    Private Function ÖffneDatei(ByVal pfad As String) As frmVerlauf
        ' The answer is prepared before the click, because the file dialog is modal and blocks the
        ' click until it closes.
        Dialogknopf("Open", pfad)
        Return Ausführen(Function()
                             Formulare.frmHintergrund.mnuÖffnen.PerformClick()
                             Return Formulare.frmVerlauf
                         End Function)
    End Function

    ''' <summary>The page sizes ("W H" in points) of the printouts that the PDF printer wrote since the given time.</summary>
    Private Function Ausdrucke(ByVal seit As Date, ByVal anzahl As Integer) As String()
        ' cups-pdf writes a job of root into root's ~/PDF (Out ${HOME}/PDF in /etc/cups/cups-pdf.conf).
        Dim neu As Func(Of String()) = Function() Directory.GetFiles("/root/PDF", "*.pdf").Where(Function(d) File.GetLastWriteTime(d) >= seit).ToArray()
        ' Waits up to 30 seconds, 150 times 200 ms, for at least the expected number of new files,
        ' then half a second more for writing to finish. Each file gives its page size as width
        ' and height, so "841 595" is landscape and "595 841" portrait.
        For i As Integer = 1 To 150
            If Directory.Exists("/root/PDF") AndAlso neu().Length >= anzahl Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Threading.Thread.Sleep(500)
        Return neu().Select(Function(d) Text.RegularExpressions.Regex.Match(File.ReadAllText(d, Text.Encoding.ASCII), "/MediaBox ?\[0 0 (\d+ \d+)\]").Groups(1).Value).ToArray()
    End Function

    ''' <summary>
    ''' On a series begun 5 minutes ago, a double-click on the channel panel shows the error message
    ''' and opens no chart.
    ''' </summary>
    <Fact>
    Public Sub Kanal_DoppelklickZeigtVerlaufMitWertenUndSchließenKehrtZurück()
        Kanalreihe("VerlaufKanal", 5)
        Dialoge.Clear()
        Antwort(DialogResult.OK)
        Ausführen(Sub() Aufrufen(Formulare.frmÜbersicht.pnlKanal1, "OnDoubleClick", EventArgs.Empty))
        Assert.Equal(Texte.ÜSichtKanalDpplKlickFehlerCaption & " | " & Texte.ÜSichtKanalDpplKlickFehlerText, Dialoge.Single())
        Assert.False(Ausführen(Function() Formulare.frmVerlauf.Visible))

        ' On a series begun 120 minutes ago, a double-click on the label inside the panel opens
        ' the chart.
        Kanalreihe("VerlaufKanal")
        Ausführen(Sub() Aufrufen(Formulare.frmÜbersicht.pnlKanal1.Controls("lblKanal1"), "OnDoubleClick", EventArgs.Empty))
        Ausführen(Sub()
                      Dim haupt As frmHintergrund = Formulare.frmHintergrund
                      With Formulare.frmVerlauf
                          Assert.True(.Visible)
                          Assert.Equal("48.5", .txtMaxTemp.Text)
                          ' The peak of 48.5 lies 0 days and 1:30 after the start. By the
                          ' RotteGrad bounds, 48.5 falls between 40.1 and 50.0, so the grade is
                          ' III.
                          Assert.Equal("0", .txtTage.Text)
                          Assert.Equal("1:30", .txtZeit.Text)
                          Assert.Equal(Texte.VerlLBLRGText & " III", .lblRG.Text)
                          Assert.Equal("A-17", .txtAuftrNummer.Text)
                          ' While the chart is open, New and Open are disabled and PDF, print and
                          ' copy are enabled. Closing it brings the overview back and reverses
                          ' both.
                          Assert.False(haupt.mnuNeu.Enabled Or haupt.tsmnuÖffnen.Enabled)
                          Assert.True(haupt.mnuPDF.Enabled And haupt.tsmDrucken.Enabled And haupt.mnuKopieren.Enabled)
                          ' The checkboxes write their setting at once, with no save step.
                          .chkLinien.Checked = Not .chkLinien.Checked
                          Assert.Equal(.chkLinien.Checked, Einstellungen.LinienAnzeigen)
                          .chkDekade.Checked = False
                          Assert.False(Einstellungen.DiagrammDekade)
                          .btnSchließen.PerformClick()
                      End With
                      Application.DoEvents()
                      Assert.True(Globale.ÜSichtOffen)
                      Assert.True(haupt.mnuNeu.Enabled And haupt.tsmnuÖffnen.Enabled)
                      Assert.False(haupt.mnuPDF.Enabled Or haupt.tsmDrucken.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Datei_ÖffnenZeigtVerlaufMitNummernAusDerDatei_FehlendeDateiWirdGesucht()
        Grundeinstellungen()
        Hauptfenster()
        Dim pfad As String = Datei("VerlaufDatei", Now.AddDays(-2))
        Dim verlauf As frmVerlauf = ÖffneDatei(pfad)
        Ausführen(Sub()
                      Assert.True(verlauf.Visible)
                      ' The label is the resource text, the file name and a closing quote.
                      Assert.Equal(Texte.VerlLBLDiagrammNameText & "VerlaufDatei""", verlauf.lblDiagrammName.Text)
                      Assert.Equal("VerlaufDatei", verlauf.txtBezeichnung.Text)
                      Assert.Equal("A-17", verlauf.txtAuftrNummer.Text)
                      Assert.Equal("F-3", verlauf.txtFühlerNummer.Text)
                      Assert.Equal("1:30", verlauf.txtZeit.Text)
                      verlauf.Close()
                  End Sub)
        ' a file with 12-hour times: the peak at 1 p.m., 1:30 after the first reading
        File.WriteAllLines(pfad, {"11:30:00 a.m.", "12:00:00 p.m.", "1:00:00 p.m.", "1:30:00 p.m."}.Select(Function(zeit, i) Format(Today, "d") & vbTab & zeit & vbTab & {25, 40, 48.5, 47}(i) & vbTab & "30"))
        verlauf = ÖffneDatei(pfad)
        Ausführen(Sub()
                      Assert.Equal("1:30", verlauf.txtZeit.Text)
                      verlauf.Close()
                  End Sub)
        ' a single reading: the chart says once that there are too few readings, however often it is drawn
        Einstellungen.DiagrammDekade = False
        ' A file with one reading. Open is answered, then OK answers the warning, and the chart is
        ' redrawn twice, yet Dialoge must hold the warning only once.
        File.WriteAllLines(pfad, {Format(Today, "d") & vbTab & "10:00:00" & vbTab & "25" & vbTab & "30"})
        Dialoge.Clear()
        Dialogknopf("Open", pfad)
        Antwort(DialogResult.OK)
        Ausführen(Sub() Formulare.frmHintergrund.mnuÖffnen.PerformClick())
        Ausführen(Sub() Formulare.frmVerlauf.Refresh())
        Ausführen(Sub()
                      Formulare.frmVerlauf.Refresh()
                      Formulare.frmVerlauf.Close()
                  End Sub)
        Assert.Single(Dialoge, Function(d) d.StartsWith(Texte.VerlZeichenProblemCaption))

        ' Deleting the series file makes the double-click ask to search for it. Yes leads to the
        ' Open dialog, which picks VerlaufDatei, so the chart shows that file.
        Kanalreihe("VerlaufWeg")
        File.Delete(Einstellungen.SpeicherPfad.Replace("\", "/") & "/VerlaufWeg.xls")
        Dialoge.Clear()
        Antwort(DialogResult.Yes)
        Dialogknopf("Open", pfad)
        Ausführen(Sub() Aufrufen(Formulare.frmÜbersicht.pnlKanal1, "OnDoubleClick", EventArgs.Empty))
        Assert.StartsWith(Texte.VerlFileNotExistCaption & " | " & Texte.VerlFileNotExistText1 & "VerlaufWeg.xls", Dialoge(0))
        Assert.Equal(Texte.VerlLBLDiagrammNameText & "VerlaufDatei""", Ausführen(Function() Formulare.frmVerlauf.lblDiagrammName.Text))
    End Sub

    <Fact>
    Public Sub Bild_SpeichernImGrafikFormatInDenSpeicherPfad_VorhandeneDateiÜberschreibenUmbenennenAbbrechen()
        Grundeinstellungen()
        ' The image format comes from the GrafikFormat setting, and the image is saved as
        ' <name>.png in the storage folder.
        Einstellungen.GrafikFormat = "W3C Portable Network Graphics (*.png)"
        Hauptfenster()
        Dim verlauf As frmVerlauf = ÖffneDatei(Datei("VerlaufBild", Now.AddDays(-1)))
        Dim ordner As String = Einstellungen.SpeicherPfad.Replace("\", "/") & "/"
        File.Delete(ordner & "VerlaufBild.png")
        File.Delete(ordner & "VerlaufBild2.png")
        Dialoge.Clear()
        Antwort(DialogResult.OK)
        Ausführen(Sub() verlauf.btnSpeichern.PerformClick())
        Assert.StartsWith(Texte.VerlImgSavedCaption & " | ", Dialoge.Single())
        Using bild As New Bitmap(ordner & "VerlaufBild.png")
            Assert.Equal(New Size(1120, 760), bild.Size)
            Assert.Equal(Imaging.ImageFormat.Png, bild.RawFormat)
            ' Some pixel in column 102, rows 500 to 519, must be strongly red, so the image holds
            ' a drawing and not a blank area.
            Assert.Contains(Enumerable.Range(500, 20).Select(Function(y) bild.GetPixel(102, y)), Function(p) p.R > 200 And p.G < 80)
        End Using

        ' Dialoge already holds the first save message. The next click meets the existing file and
        ' is cancelled (Dialoge(1)). The one after answers No, enters the name VerlaufBild2
        ' (Dialoge(3)) and confirms the save, five entries in all.
        Antwort(DialogResult.Cancel)
        Antwort(DialogResult.No)
        Antwort(DialogResult.OK, "VerlaufBild2")
        Antwort(DialogResult.OK)
        Ausführen(Sub()
                      verlauf.btnSpeichern.PerformClick()
                      verlauf.btnSpeichern.PerformClick()
                  End Sub)
        Assert.Equal(Texte.VerlImgSaveFileExistCaption, Dialoge(1).Split("|"c)(0).Trim())
        Assert.Equal(Texte.VerlImgSaveNameCaption, Dialoge(3).Split("|"c)(0).Trim())
        Assert.Equal(5, Dialoge.Count)
        Assert.True(File.Exists(ordner & "VerlaufBild2.png"))
    End Sub

    <Fact>
    Public Sub Kopieren_LegtDiagrammInDieZwischenablage()
        Grundeinstellungen()
        Hauptfenster()
        ÖffneDatei(Datei("VerlaufKopie", Now.AddDays(-1)))
        ' The clipboard is emptied first, so a stale image cannot make the test pass.
        Process.Start(New ProcessStartInfo("xclip", "-selection clipboard -i /dev/null") With {.UseShellExecute = False}).WaitForExit()
        Ausführen(Sub() Formulare.frmHintergrund.mnuKopieren.PerformClick())
        ' Pasted by another program, as a user would paste it.
        Dim einfügen As Process = Process.Start(New ProcessStartInfo("xclip", "-selection clipboard -t image/png -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim png As New MemoryStream
        einfügen.StandardOutput.BaseStream.CopyTo(png)
        png.Position = 0
        Using bild As Image = Image.FromStream(png)
            Assert.Equal(New Size(1120, 760), bild.Size)
        End Using
    End Sub

    <Fact>
    Public Sub Pdf_QuerformatNebenDerDatei_VorhandeneDateiAbbrechenUmbenennen()
        Grundeinstellungen()
        Hauptfenster()
        Dim pfad As String = Datei("VerlaufPdf", Now.AddDays(-1))
        ' The PDF goes beside the data file with a .pdf extension.
        Dim pdf As String = Path.ChangeExtension(pfad, ".pdf")
        File.Delete(pdf)
        File.Delete(pdf.Replace(".pdf", "2.pdf"))
        ÖffneDatei(pfad)
        Dialoge.Clear()
        Antwort(DialogResult.OK)
        Ausführen(Sub() Formulare.frmHintergrund.mnuPDF.PerformClick())
        Assert.EndsWith("| PDF_Dokument erfolgreich erstellt", Dialoge.Single())
        Dim inhalt As String = File.ReadAllText(pdf, Text.Encoding.ASCII)
        Assert.StartsWith("%PDF", inhalt)
        ' The page box is 842 wide and 595 high, so landscape, and the page holds an image.
        Assert.Contains("/MediaBox[0 0 842 595]", inhalt)
        Assert.Contains("/Subtype/Image", inhalt)

        ' Same order as for the image. The first click meets the existing file and is cancelled.
        ' The second answers No, gets the name VerlaufPdf2 and ends with the fifth entry, a
        ' success message.
        Antwort(DialogResult.Cancel)
        Antwort(DialogResult.No)
        Antwort(DialogResult.OK, "VerlaufPdf2")
        Antwort(DialogResult.OK)
        Ausführen(Sub()
                      Formulare.frmHintergrund.tsmPDF.PerformClick()
                      Formulare.frmHintergrund.tsmPDF.PerformClick()
                  End Sub)
        Assert.Equal(5, Dialoge.Count)
        Assert.EndsWith("| PDF_Dokument erfolgreich erstellt", Dialoge(4))
        Assert.True(File.Exists(pdf.Replace(".pdf", "2.pdf")))
    End Sub

    <Fact>
    Public Sub Drucken_OhneDruckerDialogUndAbbruchMeldung_SonstQuerformat()
        Grundeinstellungen()
        Hauptfenster()
        Dim verlauf As frmVerlauf = ÖffneDatei(Datei("VerlaufDruck", Now.AddDays(-1)))
        Dialoge.Clear()
        ' Yes to the print question, Cancel in Mono's dialog titled "Print", then OK to the cancel
        ' message. Three dialogs in that order.
        Antwort(DialogResult.Yes)
        Antwort(DialogResult.Cancel)
        Antwort(DialogResult.OK)
        Ausführen(Sub() verlauf.btnDrucken.PerformClick())
        Assert.Equal({Texte.VerlBtnDruckenClickCaption, "Print", Texte.VerlDLGDruckenCaption}, Dialoge.Select(Function(d) d.Split("|"c)(0).Trim()))

        Dim seit As Date = Now
        Antwort(DialogResult.Yes)
        Dialogknopf("OK")
        Ausführen(Sub() Formulare.frmHintergrund.mnuDrucken.PerformClick())
        ' With the print dialog confirmed, exactly one landscape page reaches the PDF printer.
        Assert.Equal({"841 595"}, Ausdrucke(seit, 1))
    End Sub

    <Fact>
    Public Sub Stop_FragtSpeichertAbbruchDrucktProtokollUndVerlaufLegtBildAbSetztKanalZurück()
        Kanalreihe("VerlaufStop")
        With Einstellungen
            ' Printer "PDF" and printing at the end make a stop produce printouts that Ausdrucke
            ' can read.
            .Drucker = "PDF"
            .AusdruckAmEnde = True
            .GrafikFormat = "W3C Portable Network Graphics (*.png)"
            .Save()
        End With
        ' The chart form takes its printer from the settings when it is made.
        Ausführen(Sub() Formulare.frmVerlauf = Nothing)
        Dim bild As String = Einstellungen.SpeicherPfad.Replace("\", "/") & "/VerlaufStop.png"
        File.Delete(bild)
        Dialoge.Clear()
        ' No to the stop question leaves the series running.
        Antwort(DialogResult.No)
        Ausführen(Sub() Formulare.frmÜbersicht.btnStart1.PerformClick())
        Assert.Equal("VerlaufStop", Einstellungen.ProbenName(1))

        Dim seit As Date = Now
        ' Yes to the stop question, Yes to printing the protocol and OK to the image message.
        ' Dialoge holds four entries because the declined first question stays in it.
        Antwort(DialogResult.Yes)
        Antwort(DialogResult.Yes)
        Antwort(DialogResult.OK)
        Ausführen(Sub() Formulare.frmÜbersicht.btnStart1.PerformClick())
        Assert.Equal({Texte.ÜSichtBtnStartStopCaption, Texte.ÜSichtBtnStartStopCaption, Texte.ÜSichtDruckProtokollCaption, Texte.VerlImgSavedCaption}, Dialoge.Select(Function(d) d.Split("|"c)(0).Trim()))
        ' The stop stores the reason, clears the channel's name and leaves no active channel.
        Assert.Equal("Abbruch durch Benutzer", Einstellungen.ProbenAbschlussGrund(1))
        Assert.Equal("", Einstellungen.ProbenName(1))
        Assert.Equal(0, Einstellungen.AktiveKanäle)
        Assert.True(File.Exists(bild))
        Assert.Contains(" - Ende Messreihe ""VerlaufStop"" an Kanal 1 (Button ""Stop"" gedrückt)", File.ReadAllText(Globale.logFile.Replace("\", "/")))
        ' One portrait page and one landscape page. They are sorted because the two files can
        ' arrive in either order.
        Assert.Equal({"595 841", "841 595"}, Ausdrucke(seit, 2).OrderBy(Function(g) g))
    End Sub

    <Fact>
    Public Sub Stop_AbgeschlosseneReiheOhneFrage_FrüheReiheOhneProtokoll()
        Kanalreihe("VerlaufFertig")
        ' A series marked finished is stopped without the stop question, and its stored reason is
        ' kept.
        Einstellungen.AbSchluss(1) = "1"
        Einstellungen.ProbenAbschlussGrund(1) = "10 Tage erreicht"
        File.Delete(Einstellungen.SpeicherPfad.Replace("\", "/") & "/VerlaufFertig.jpg")
        Dialoge.Clear()
        Antwort(DialogResult.No)
        Antwort(DialogResult.OK)
        Ausführen(Sub() Formulare.frmÜbersicht.btnStart1.PerformClick())
        Assert.Equal({Texte.ÜSichtDruckProtokollCaption, Texte.VerlImgSavedCaption}, Dialoge.Select(Function(d) d.Split("|"c)(0).Trim()))
        Assert.Equal("10 Tage erreicht", Einstellungen.ProbenAbschlussGrund(1))

        ' A series begun 5 minutes ago asks only the stop question, with no protocol or image
        ' dialog, and is then cleared.
        Kanalreihe("VerlaufFrüh", 5)
        Dialoge.Clear()
        Antwort(DialogResult.Yes)
        Ausführen(Sub() Formulare.frmÜbersicht.btnStart1.PerformClick())
        Assert.Equal(Texte.ÜSichtBtnStartStopCaption, Dialoge.Single().Split("|"c)(0).Trim())
        Assert.Equal("", Einstellungen.ProbenName(1))
    End Sub

    <Fact>
    Public Sub ProtokollKanal1_DrucktProtokollVonKanal1UndLegtBildAb()
        Kanalreihe("VerlaufProt")
        Dim ordner As String = Einstellungen.SpeicherPfad.Replace("\", "/") & "/"
        File.Delete(ordner & "VerlaufProt_P.jpg")
        File.Delete(ordner & "VerlaufProt_1.jpg")
        File.Delete(ordner & "VerlaufProt_2.jpg")
        Dim seit As Date = Now
        ' Two clicks, so two print dialogs, each answered OK.
        Dialogknopf("OK")
        Dialogknopf("OK")
        Ausführen(Sub()
                      Formulare.frmÜbersicht.btnProtokollKanal1.PerformClick()
                      Formulare.frmÜbersicht.btnProtokollKanal1.PerformClick()
                  End Sub)
        Assert.True(File.Exists(ordner & "VerlaufProt_P.jpg"))
        Assert.True(File.Exists(ordner & "VerlaufProt_1.jpg"))
        ' the image holds the protocol, not a blank page
        Using bild As New Bitmap(ordner & "VerlaufProt_P.jpg")
            ' The top-left 400 by 100 pixels must hold a dark pixel, meaning printed content.
            Assert.Contains(Enumerable.Range(0, 100).SelectMany(Function(y) Enumerable.Range(0, 400).Select(Function(x) bild.GetPixel(x, y))), Function(p) p.R < 100)
        End Using
        ' a series without its peak's time and peak yet: the page is drawn to its end
        Einstellungen.MaxZeitPunkt(1) = ""
        Einstellungen.MaxTemp(1) = ""
        Dialogknopf("OK")
        Ausführen(Sub() Formulare.frmÜbersicht.btnProtokollKanal1.PerformClick())
        Assert.Equal({"595 841", "595 841", "595 841"}, Ausdrucke(seit, 3))
    End Sub
End Class
