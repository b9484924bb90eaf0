' Draws a one-page test protocol for the channel in DruckID and either saves it as an image or
' prints it. ZeichneProtokoll is the only drawing code: it lays out the page in millimetres on
' whatever Graphics it is given. ProtokollImgDruck and ProtokollImage pass it a bitmap's Graphics,
' while starteProtokollDruck creates a PrintDocument whose PrintPage handler, DruckProtokoll,
' passes it the printer's Graphics. DruckID is shared state that every drawing call reads, so a
' caller such as btnProtokollKanal1_Click must set it first. picUELogo_DoubleClick is a two-step
' gesture for correcting a channel's name and start time, plus the number of active channels, in
' the saved settings.
Imports System.IO


Partial Public Class frmÜbersicht
    ' DIE DRUCKPROZEDUR:


    Private Sub ProtokollImgDruck()

        ' <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<< Speichern als Images / Druck >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        Dim ImgFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg

        ' The sample name read below is part of the file name, so characters that are invalid in a
        ' path make the save fail and show the error box.
        Dim sProbeName As String
        Dim sNameEnde As String = ".jpg"

        ' Zeichenfläche: das "auf A4 vergrößerte standard-Image vom Programm-Iconx!!!
        Dim mBitmap As Image = My.Resources.mBitmap
        ' Zeichenbereich ist hier hier mBitmap

        sProbeName = pnlGesamt.Controls("pnlKanal" & DruckID).Controls("txtBezeichnung" & DruckID).Text

        ' A GrafikFormat text that matches none of these cases keeps the JPEG defaults set above
        ' for both the format and the extension, so the two always agree.
        Select Case My.Settings.GrafikFormat
            Case "Bitmap (*.bmp)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Bmp
                sNameEnde = ".bmp"
            Case "Enhanced Metafile Format (*.emf)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Emf
                sNameEnde = ".emf"
            Case "Graphics Interchange Format (*.gif)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Gif
                sNameEnde = ".gif"
            Case "Joint Photographic Experts Group (*.jpg)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                sNameEnde = ".jpg"
            Case "W3C Portable Network Graphics (*.png)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Png
                sNameEnde = ".png"
            Case "Tagged Image File Format (*.tiff)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Tiff
                sNameEnde = ".tiff"
            Case "Windows metafile (*.wmf)"
                ImgFormat = System.Drawing.Imaging.ImageFormat.Wmf
                sNameEnde = ".wmf"
        End Select


        ' 1a. Image auf A4 vergrößern:      a. durch Kopie vom standard-ProgrammIcon (ÜBER mBitmap!)
        Dim ProtokollBild = New Bitmap(mBitmap, 1120, 760)
        ' This Graphics is handed to ZeichneProtokoll, which switches it to millimetre units. It
        ' is disposed at the end together with the bitmap.
        Dim BildGrafik = Graphics.FromImage(ProtokollBild)
        ' ...und auf weiß schalten, sonst wird's schwarz!
        BildGrafik.FillRectangle(Brushes.White, 0, 0, 1280, 1024)


        ' 1b. frisch zeichnen (jeweils neu machen müssen!)
        starteProtokollDruck()
        ' The printer has already been sent its page by this point; the same drawing is now
        ' repeated on the bitmap. If the printer dialog was cancelled, no page is printed, but the
        ' image is still drawn and saved.
        ZeichneProtokoll(BildGrafik)

        ' 2. zu druckendes File (Bild) definieren: irgendwelche Infos noch nötig? = NEIN!
        Dim sPfad As String = My.Settings.SpeicherPfad & "\" & sProbeName & "_P" & sNameEnde

        ' <<<Bildname ist vielleicht pro Kanal nur 1 x pro Tag möglich!>>>
        Dim Nummer As Integer = 0
        ' Example: if "Probe_P.jpg" exists and "Probe_1.jpg" exists too, the loop stops at
        ' "Probe_2.jpg".
        While File.Exists(sPfad)      ' neue Datei mit "_1" am Ende => wenn Datei bereits vorhanden?!
            ' If "<name>_P" already exists, "<name>_1" is used, dropping the "_P", then "<name>_2"
            ' and so on, so no earlier image is replaced.
            Nummer += 1
            sPfad = My.Settings.SpeicherPfad & "\" & sProbeName & "_" & Nummer & sNameEnde
        End While


        ' 3. das Bild speichern
        Try
            ' On Windows the directory separator is "\" already, so this Replace leaves the path
            ' as it is.
            ProtokollBild.Save(sPfad.Replace("\", Path.DirectorySeparatorChar), ImgFormat)

        Catch ex As Exception
            ' A failed save only shows a message. The bitmap and its Graphics are still disposed
            ' below.
            MessageBox.Show(My.Resources.VerlImgSaveErrorText, My.Resources.VerlImgSaveErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Dispose the Graphics before the bitmap it draws on.
        BildGrafik.Dispose()               ' und alles, was wir als Image-Bereich gebraucht hatten, haben wir wieder 
        ProtokollBild.Dispose()          ' aufgeräumt, weil wir es im PrintDocument nicht mehr benötigen!

    End Sub


    ''' <summary>
    ''' Sends one protocol page for DruckID to a printer. The printer is taken from the Drucker
    ''' setting, or is asked for when that setting is empty.
    ''' </summary>
    Sub starteProtokollDruck()          ' aufs Protokoll 

        Dim Drucker As String = My.Settings.Drucker       ' falls neuer Drucker zugewiesen wurde über geänderte Settings
        ' durch Kopieren auf Zwischenspeicher entsteht von vorherigem Bild: eins, bei dem der Inhalt leer ist!!!

        Dim mPrint = New Printing.PrintDocument

        ' In VB a Nothing string compares equal to "", so either test alone would catch an unset
        ' printer. Or evaluates both sides, which is harmless here.
        If IsNothing(Drucker) Or Drucker = "" Then
            If dlgDrucken.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The printer picked in the dialog is used for this print only. It is not written
                ' back to My.Settings, so the dialog opens again next time.
                Drucker = dlgDrucken.PrinterSettings.PrinterName
            Else
                ' A cancelled dialog ends the print here, before any PrintDocument handler is
                ' attached.
                MessageBox.Show(My.Resources.VerlDLGDruckenText, My.Resources.VerlDLGDruckenCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If


        With mPrint
            ' An invalid printer name is not checked here. It surfaces when Print is called.
            .PrinterSettings.PrinterName = Drucker          ' 1. Druckernamen einsetzen
            ' The document name takes the sample name of DruckID, the channel the page body prints.
            .DocumentName = My.Resources.ÜSichtProtPrüfprotokoll & " - " & My.Settings.ProbenName(DruckID)                ' Kanal mit Probenname!: Document-Name!
            ' Portrait orientation matches the drawing, which centres its headings at x = 105 mm,
            ' the middle of an A4 width of 210 mm.
            .DefaultPageSettings.Landscape = False              ' LandscapeModus ist immer False
            ' The handler is attached to this new PrintDocument only, so repeated calls do not
            ' stack handlers.
            AddHandler .PrintPage, AddressOf DruckProtokoll     ' 3. DruckHandler für eigene Methode schaffen
        End With

        ' Print raises PrintPage for the first page. DruckProtokoll never sets HasMorePages, so
        ' exactly one page is produced.
        mPrint.Print()                                      ' 4. Druck losschicken!

    End Sub


    ''' <summary>
    ''' PrintPage handler for the PrintDocument built in starteProtokollDruck. It draws the protocol
    ''' onto the printer page's Graphics.
    ''' </summary>
    Private Sub DruckProtokoll(ByVal obj As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ZeichneProtokoll(e.Graphics)
        ' ----------------------------------------------------------------------------------------------------------------------------
        ' Ereignisprozedur:  Draw-Prozedur, die bei "Print" automatisch aufgerufen wird: "DruckProtkoll(...)"

        ' EreignisDefinitions-Prozedur für das PrintDocument-Objekt, das mPrint heißt, und in SubRoutine "starteProtokollDruck()"
        ' vorproduziert wurde!

        ' Ereignisprozedur wird so aufgerufen:
        ' 3. DruckHandler für eigene Methode schaffen:    (siehe oben in "starteProtokollDruck")
        ' ----------------------------------------------------------------------------------------------------------------------------
    End Sub


    ''' <summary>
    ''' All x and y values below are in millimetres. Labels sit at x = 20 in Courier New 11 (ft2),
    ''' and values sit at x = 105 in font ft, usually 1 mm higher than their label. Right-aligned
    ''' text ends at x = 185 and centred text is centred on x = 105. Every channel field is read
    ''' from the settings collections at index DruckID.
    ''' </summary>
    Private Sub ZeichneProtokoll(ByVal g As Graphics)

        ' Millimetre units make the same coordinates fit a printed page. On a bitmap, the pixel
        ' size of a millimetre depends on the bitmap's resolution.
        g.PageUnit = GraphicsUnit.Millimeter

        Dim ft As New Font("Arial", 9)
        Dim ft2 As New Font("Courier New", 11)
        Dim wbrSchwarz As New SolidBrush(Color.Black)
        ' Zeile is reused for every piece of text drawn on the page.
        Dim Zeile As String = "Musterfirma Messtechnik AG"
        Dim sf As New StringFormat()

        ' This local named Left hides the form's Left property inside this method. It is the left
        ' margin in millimetres.
        Dim Left As Integer = 20
        Dim xEinzug As Integer = 105


        ' =======================================================================================================
        '                               Draw.....(Brush, font, position, format)
        ' siehe: MSDN-Library "Vorgehensweise: Ausgeben von Formatierten Text"


        ' Firmenzeile links oben
        ' ------------------------------------------------------------------------------------------------------------------

        sf.Alignment = StringAlignment.Near
        ' The first header line sits 15 mm from the top edge.
        g.DrawString(Zeile, ft, wbrSchwarz, Left, 15, sf)

        ' Firmenzeile rechts oben
        ' ------------------------------------------------------------------------------------------------------------------

        Zeile = "Rottegrad-Messsystem RM 82"
        ' With Far alignment, the x value 185 is where this text ends, not where it starts.
        sf.Alignment = StringAlignment.Far
        ' This line shares y = 15 with the left header line, and its right end lines up with the
        ' right margin at 185 mm.
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 15, sf)

        ' ------------------------------------------------------------------------------------------------------------------


        ' Überschrift Prüfprotokoll Rottegradbestimmung:
        ' ------------------------------------------------------------------------------------------------------------------
        ft = New Font("Arial", 18)
        Zeile = My.Resources.ÜSichtProtPrüfprotokoll
        ' Center alignment makes x = 105 the midpoint of the two heading lines. It stays in effect
        ' until the Near alignment is set below.
        sf.Alignment = StringAlignment.Center
        g.DrawString(Zeile, ft, wbrSchwarz, 105, 27, sf)

        Zeile = My.Resources.ÜSichtProtRottegradbestimmung
        ' The second heading line is 9 mm below the first.
        g.DrawString(Zeile, ft, wbrSchwarz, 105, 36, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ft = New Font("Arial", 13)

        ' ------------------------------------------------------------------------------------------------------------------
        ' 1.       Prüfmittel       RottegradMesssystem RM 82          
        ' ------------------------------------------------------------------------------------------------------------------

        sf.Alignment = StringAlignment.Near               ' linksbündig ausgerichtet

        Zeile = My.Resources.ÜSichtProtPrüfmittel               ' Prüfmittel:
        ' Labels use ft2 (Courier New 11); the values beside them use ft.
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 54, sf)

        Zeile = "RottegradMesssystem RM 82"         ' RottegradMesssystem RM 82
        ' The value is drawn 1 mm above its label's y, and the same offset is used for each row
        ' below.
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 53, sf)

        Zeile = My.Resources.ÜSichtProtHersteller               ' Hersteller:
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 60, sf)

        Zeile = "Musterfirma Messtechnik AG"         ' Hersteller-Info
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 59, sf)

        Zeile = My.Resources.ÜSichtProtSeriennummer               ' Seriennummer
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 66, sf)

        ' The serial number comes from the settings, not from the device.
        Zeile = My.Settings.SerienNummer
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 65, sf)


        ' ------------------------------------------------------------------------------------------------------------------
        ' 2.       Messfühler-Nr. | Messkanal
        ' ------------------------------------------------------------------------------------------------------------------

        Zeile = My.Resources.ÜSichtProtMessfühler & "-" & My.Resources.ÜSichtProtNr & " | " & My.Resources.ÜSichtProtMesskanal
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 72, sf)
        ' Order matters: in VB, Nothing = "" is True, so without this first test a missing entry
        ' would take the "./." branch. Example: DruckID 3 with an empty entry prints "./. | "
        ' followed by the channel text and 3.
        If IsNothing(My.Settings.MessFühlerNr(DruckID)) Then
            Zeile = ".........................................."
        ElseIf My.Settings.MessFühlerNr(DruckID) = "" Then
            Zeile = "./. | " & My.Resources.ÜSichtProtKanal & DruckID
        Else
            Zeile = My.Settings.MessFühlerNr(DruckID) & " | " & My.Resources.ÜSichtProtKanal & DruckID
        End If

        ' This value row is drawn at y = 71, 1 mm above the label at 72.
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 71, sf)

        ' ------------------------------------------------------------------------------------------------------------------
        ' 3.       verantw. Prüfer: .................             Glas               
        ' ------------------------------------------------------------------------------------------------------------------

        Zeile = My.Resources.ÜSichtProtverantwPrüfer                    ' verantw. Prüfer:         Glas
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 83, sf)

        Zeile = ".........................................."
        ' Nothing <> "" is False in VB, so a missing entry also keeps the dotted placeholder.
        If My.Settings.VerantwPrüfer(DruckID) <> "" Then
            Zeile = My.Settings.VerantwPrüfer(DruckID)
        End If
        ' The same dotted-line fallback is used for the order number, sampling time and arrival
        ' time below.
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 82, sf)

        ' ------------------------------------------------------------------------------------------------------------------
        ' 5.       Auftrags Nummer: ........                      017        
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtAuftrNummer
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 89, sf)

        Zeile = ".........................................."
        If My.Settings.AuftragsNummer(DruckID) <> "" Then
            ' This is free text from the settings and is drawn as stored.
            Zeile = My.Settings.AuftragsNummer(DruckID)
        End If
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 88, sf)

        ' ------------------------------------------------------------------------------------------------------------------
        ' 6.       Probenahme: ........                      ??????????       
        ' ...............time...................
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtProbenahme
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 95, sf)

        Zeile = ".........................................."
        If My.Settings.ProbeNahme(DruckID) <> "" Then
            ' Sampling time is stored and drawn as free text, with no date parsing.
            Zeile = My.Settings.ProbeNahme(DruckID)
        End If
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 94, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 7.       Probeneingang: ........                          ??????????       
        ' .............time...................
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtProbeneingang
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 101, sf)

        Zeile = ".........................................."
        If My.Settings.ProbenEingang(DruckID) <> "" Then
            ' Sample arrival is drawn as stored text, like the sampling time above.
            Zeile = My.Settings.ProbenEingang(DruckID)
        End If
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 100, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 8.       Probenbezeichnung:                     Abfall-MA-Versuch H2O-Fugel       -mit Zusätzen ......
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtProbenbezeichnung
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 115, sf)

        ' The sample name is drawn even when it is empty. The same setting also names the print
        ' job and the spreadsheet path below.
        Zeile = My.Settings.ProbenName(DruckID)
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 114, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 9.       Start MW-Aufnahme:       ...........................          ??????????       
        ' ..................13. 08. 2010 ...........          14:00 ..........
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtStartMWAufn
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 123, sf)

        ' The start time is not stored; it is derived from ProbenEnde minus ten days. Example:
        ' ProbenEnde "20.08.2010 14:00" gives "10.08.2010 14:00", converted to text in the current
        ' culture's format.
        Zeile = "./."
        If My.Settings.ProbenEnde(DruckID) <> "" Then
            ' CDate throws on text that is not a date, and nothing in this method catches that.
            Zeile = CDate(My.Settings.ProbenEnde(DruckID)).AddDays(-10)
        End If

        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 122, sf)


        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 10.       Ende MW-Aufnahme:       ...........................          ??????????       
        ' ..................13. 08. 2010 ...........          14:00 ..........
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtEndeMWAufn
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 131, sf)

        Zeile = "./."
        If My.Settings.ProbenAbschlussZeit(DruckID) <> "" Then
            ' The end time is parsed with CDate and turned back into text, so it prints in the
            ' current culture's date format.
            Zeile = CDate(My.Settings.ProbenAbschlussZeit(DruckID))
        End If
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 130, sf)

        ' The end reason is printed under the end time, and an empty reason leaves that line
        ' blank.
        Zeile = My.Settings.ProbenAbschlussGrund(DruckID)          ' Grund Abschluß
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 138, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 11.       Max. Temp:       ..................         ??????°C       
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtMaxTemp
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 151, sf)

        ' An empty MaxTemp still prints "°C" alone. The result row further down uses "./." for
        ' that case instead.
        Zeile = My.Settings.MaxTemp(DruckID) & "°C"
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 150, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 12.       Max. erreicht nach ----- ..........          Tagen ??? Stunden       
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtErreichtnach
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 159, sf)

        ' Time from the derived start to the peak, e.g. start day 10 14:00 and peak day 13 20:30
        ' give 3 d, 6 h + 30 min. An empty MaxZeitPunkt or ProbenEnde keeps "./.", as the start
        ' above does.
        Zeile = "./."
        If My.Settings.MaxZeitPunkt(DruckID) <> "" And My.Settings.ProbenEnde(DruckID) <> "" Then
            ' The peak time minus the same derived start as above. A peak before that start gives
            ' a negative TimeSpan, and its parts then print with minus signs.
            Dim MaxZeit As TimeSpan = CDate(My.Settings.MaxZeitPunkt(DruckID)) - CDate(My.Settings.ProbenEnde(DruckID)).AddDays(-10)

            ' Days is whole days; Hours and Minutes are the remainders, and seconds are dropped.
            Zeile = MaxZeit.Days & " d, "
            Zeile = Zeile & MaxZeit.Hours & " h + "
            Zeile = Zeile & MaxZeit.Minutes & " min."
        End If
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 158, sf)

        ' ------------------------------------------------------------------------------------------------------------------

        ' ------------------------------------------------------------------------------------------------------------------
        ' 13.       Ergebnis:                                        Rottegrad ?? (unter Berücksichtigung Umgebungstemperatur)
        ' ------------------------------------------------------------------------------------------------------------------
        Zeile = My.Resources.ÜSichtProtErgebnis
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 173, sf)

        ' The result line is the only bold text on the page, and the largest except the headings.
        ft = New Font("Arial", 16, FontStyle.Bold)
        ' CDec parses MaxTemp with the current culture's decimal separator; an empty entry gives
        ' "./." as grade.
        Zeile = My.Resources.ÜSichtProtRottegrad & " ./."
        ' RotteGrad receives the parsed maximum temperature, and whatever it returns is appended
        ' to the grade label.
        If My.Settings.MaxTemp(DruckID) <> "" Then Zeile = My.Resources.ÜSichtProtRottegrad & " " & RotteGrad(CDec(My.Settings.MaxTemp(DruckID)))

        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 170, sf)


        ' ------------------------------------------------------------------------------------------------------------------

        ft = New Font("Arial", 12)
        Zeile = My.Resources.ÜSichtProtSpeicherpfad
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 187, sf)

        ft = New Font("Arial", 11, FontStyle.Regular)
        ' The spreadsheet path is built from the sample name and printed without checking that the
        ' file exists.
        Zeile = My.Settings.SpeicherPfad & "\" & My.Settings.ProbenName(DruckID) & ".xls"
        ' Excel-Datei anspr.
        g.DrawString(Zeile, ft, wbrSchwarz, xEinzug, 187, sf)

        ft = New Font("Arial", 13)
        Zeile = My.Resources.ÜSichtProtOrt & " .................."          ' Ort für eigene Eintragung
        g.DrawString(Zeile, ft2, wbrSchwarz, Left, 203, sf)

        ' Format "d" gives the current culture's short date of today, so this is the print date,
        ' not a measurement date.
        Zeile = My.Resources.ÜSichtProtDatum & " " & Format(Now, "d")      ' Datum von heute
        g.DrawString(Zeile, ft2, wbrSchwarz, xEinzug, 203, sf)

        sf.Alignment = StringAlignment.Center
        Zeile = ".........................."                                  ' Unterschriftsfeld
        ' The signature line and its caption are centred on x = 75, left of the page middle.
        g.DrawString(Zeile, ft2, wbrSchwarz, 75, 225, sf)

        Zeile = My.Resources.ÜSichtProtUnterschrift
        g.DrawString(Zeile, ft2, wbrSchwarz, 75, 230, sf)

        ft = New Font("Arial", 9)


        ' <<<<<<<
        '----------------------------------------------------------
        ' Logo-Icon soll vorhanden sein!!!
        Dim mImage As Image = My.Resources.UE_Logo
        ' The logo is scaled into a 16 × 10 mm box at the left margin, 250 mm from the top.
        Dim mRectangle = New Rectangle(Left, 250, 16, 10)   'Position x/ Position y, Breite, Höhe

        g.DrawImage(mImage, mRectangle)
        ' <<<<<<<
        '----------------------------------------------------------


        sf.Alignment = StringAlignment.Far                  ' "rechtsbündig"  

        ' Firmenzeile rechts unten
        Zeile = "Musterfirma Messtechnik AG"
        ' The four address lines and the web line are right-aligned at 185 mm and stacked 3–8 mm
        ' apart near the page bottom.
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 245, sf)  ' Firma unten am Ende des Textes
        Zeile = "Ingenieurgesellschaft"
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 249, sf)
        Zeile = "Musterstraße 1"
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 252, sf)
        Zeile = "D-00000 MUSTERSTADT"
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 256, sf)
        Zeile = "http://www.musterfirma.example/"                  ' Information unten am Seitenende
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 264, sf)


        ' Fusszeile mit "Prüfprotokoll"
        ' ------------------------------------------------------------------------------------------------------------------
        sf.Alignment = StringAlignment.Near               ' linksbündig ausgerichtet
        Zeile = "Prüfprotokoll Rottegradbestimmung"
        g.DrawString(Zeile, ft, wbrSchwarz, Left, 275, sf)

        sf.Alignment = StringAlignment.Far                  ' wieder "rechtsbündig"  
        ' The total page count shown depends only on the AusdruckAmEnde setting; this method draws
        ' page 1 in either case.
        Zeile = "Seite 1 von " & IIf(My.Settings.AusdruckAmEnde, "2", "1")
        g.DrawString(Zeile, ft, wbrSchwarz, 185, 275, sf)

        ' ------------------------------------------------------------------------------------------------------------------

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub

    ''' <summary>
    ''' Draws the protocol for DruckID onto a bitmap and saves it as a BMP under the fixed name
    ''' Protokoll.bmp in SpeicherPfad. It reports success or failure in a message box.
    ''' </summary>
    Private Sub ProtokollImage()
        ' ------------------------------------------------------------------------------------------------------------------
        'Button zum Speichern als image!
        ' ------------------------------------------------------------------------------------------------------------------
        ' New Graphic as Image for REAL Screenimage!!!
        ' 1. Zeichenfläche??? Zeichenbereich, der auf Grafikfenster abgebildet werden soll:

        Dim ImgFormat As System.Drawing.Imaging.ImageFormat = Imaging.ImageFormat.Bmp       ' d.h. das Image ist immer aus 
        Dim sNameEnde As String = ".bmp"

        ' The 760 × 1075 pixel bitmap is portrait-shaped, and the white fill below covers exactly
        ' this size.
        Dim ProtokollBild = New Bitmap(mImage, 760, 1075)
        Dim BildGrafik = Graphics.FromImage(ProtokollBild)

        ' ...und auf weiß schalten, sonst wird's schwarz!
        BildGrafik.FillRectangle(Brushes.White, 0, 0, 760, 1075)

        '----------------------------------------------------------
        ' 2. Graphic in G nun zeichnen
        ' ------------------------------------------------------------------------------------------------------------------

        ZeichneProtokoll(BildGrafik)

        ' ------------------------------------------------------------------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------------------------

        Dim sProbeName As String = "Protokoll"

        ' Unlike ProtokollImgDruck there is no numbering loop here, so an existing Protokoll.bmp
        ' is overwritten.
        Dim sPfad As String = My.Settings.SpeicherPfad & "\" & sProbeName & sNameEnde

        Try
            ProtokollBild.Save(sPfad.Replace("\", Path.DirectorySeparatorChar), ImgFormat)
            ' The success message names the saved file and quotes the folder it was written to.
            MessageBox.Show("""" _
                            & sProbeName & sNameEnde _
                            & My.Resources.VerlImgSavedText1 _
                            & vbCrLf _
                & vbCrLf & """" & My.Settings.SpeicherPfad & """" _
                & vbCrLf _
                & vbCrLf & My.Resources.VerlImgSavedText2, My.Resources.VerlImgSavedCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(My.Resources.VerlImgSaveErrorText, My.Resources.VerlImgSaveErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Both objects are disposed after success and after failure, since the Try block catches
        ' every exception.
        BildGrafik.Dispose()
        ProtokollBild.Dispose()

    End Sub

    Private Sub btnProtokollKanal1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProtokollKanal1.Click
        ' DruckID must be set before ProtokollImgDruck, because the file name, the print job name
        ' and every drawn field read it.
        DruckID = 1
        ProtokollImgDruck()     ' seit VB.Net 2010
    End Sub

    ''' <summary>
    ''' A two-step gesture. A Shift+double-click arms ändereSettings and turns the heading red. A
    ''' later Ctrl+double-click then edits one channel's settings. ModifierKeys must equal Shift or
    ''' Control exactly, so Shift+Ctrl matches neither.
    ''' </summary>
    Private Sub picUELogo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUELogo.DoubleClick

        If Control.ModifierKeys = Keys.Shift Then
            ändereSettings = True
            lblÜberschrift.ForeColor = Color.Red
        End If

        ' A double-click without the armed flag does nothing. The arming Shift click also returns
        ' from the Control test below, because ModifierKeys is not Control.
        If Not ändereSettings Then Exit Sub

        If Control.ModifierKeys = Keys.Control Then

            Dim KanalEingabe As String
            ' A non-numeric answer gets one retry with a plainer prompt. A second failure ends the
            ' edit.
            KanalEingabe = InputBox("An welchem Messkanal müssen die Daten aktualisiert werden?")
            If Not IsNumeric(KanalEingabe) Then
                KanalEingabe = InputBox("Bitte nur die Ziffer für den betreffenden Messkanal eingeben.")
            End If

            If Not IsNumeric(KanalEingabe) Then      ' Fehlermeldung: no-numeric!!!
                MessageBox.Show("Falsche Eingabe! Die manuelle Anpassung wird abgebrochen.")
                ' The heading colour is reset, but ändereSettings stays set, so another
                ' Ctrl+double-click asks again without re-arming.
                lblÜberschrift.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
                Exit Sub                    ' Kanalauswahl steht also außer Diskussion!
            End If

            ' CInt rounds halves to even, so "2.5" selects channel 2. The number is not
            ' range-checked against the settings collections; an out-of-range index throws and
            ' cancels the edit below.
            KanalEingabe = CInt(KanalEingabe)

            ' Cancelling an InputBox returns "", which is stored as given for the name. A start that
            ' is no date or a number of channels that is no number cancels the whole edit: the
            ' settings are read back as saved.
            Try
                My.Settings.ProbenName(CInt(KanalEingabe)) = InputBox("Geben Sie bitte die Bezeichnung für die Probe an Kanal " & KanalEingabe & " ein.")
                ' ProbenEnde holds the start plus ten days, as starteMessreihe stores it.
                My.Settings.ProbenEnde(CInt(KanalEingabe)) = CDate(InputBox("Geben Sie bitte den Startzeitpunkt für die Messwertaufnahme an Kanal " & KanalEingabe & " im Format ""TT.MM.JJJJ hh:mm"" ein.")).AddDays(10)
                ' The channel count must parse as a number, and the whole edit is saved only after
                ' all three answers convert.
                My.Settings.AktiveKanäle = CInt(InputBox("Wieviele Kanäle sind aktuell aktiv? Bitte geben Sie nur die entsprechende Ziffer ein."))

                My.Settings.Save()
            Catch ex As Exception
                MessageBox.Show("Falsche Eingabe! Die manuelle Anpassung wird abgebrochen.")
                ' Reload discards the name and start time already assigned in this Try, so a
                ' failure leaves the saved settings unchanged.
                My.Settings.Reload()
            End Try
            ändereSettings = False
            ' After an edit, saved or not, the gesture is disarmed and the heading colour is
            ' restored.
            lblÜberschrift.ForeColor = Color.FromKnownColor(KnownColor.ControlText)

        End If

    End Sub

End Class
