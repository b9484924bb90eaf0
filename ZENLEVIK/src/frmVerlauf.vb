' Shows one recorded temperature curve in a maximized window and lets the user print it, save it
' as an image, copy it to the clipboard or export it as a PDF. On load, DatenLesen reads a
' tab-separated file into parallel date, time and value arrays. The file comes from the channel
' settings or from an external path, and DatenLesen also fills in the maximum value and the time
' taken to reach it. Each paint after loading draws a lined background and, if a file was loaded,
' hands the panel to ZeichneDiagrammBild, which draws axes and captions and has VerlaufAlsImage
' and ZeichneKurve render the curve into a bitmap; printing, saving and copying call the same
' routine with a footer and a fixed 960 by 600 plot. Pen positions, the day-change list and the
' scale fields are shared by these routines, so they are reset at the start or end of each drawing
' pass. Loading switches the main window's menu entries, and closing switches them back.
Option Explicit On
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing
Public Class frmVerlauf
    Private dateiName As String
    Private komplettPfad As String
    ''' <summary>
    ''' Per-reading arrays filled by DatenLesen use indices 1 to n, matching the file's line
    ''' numbers; index 0 keeps its default value, so comparing the first reading with index 0 always
    ''' sees a far earlier date.
    ''' </summary>
    Private DatenZeile(1) As String
    Private MessDatum(1) As DateTime
    Private MessZeit(1) As DateTime
    Private MessWert(1) As Decimal
    ''' <summary>
    ''' Minutes between recorded readings, read from field 3 of the first file line; neighbouring
    ''' points further apart than three times this value are not joined by a line.
    ''' </summary>
    Private SchreibIntervall As Integer = 0
    ''' <summary>
    ''' Highest value read and its array index; both start at zero on a new form, so only readings
    ''' above zero move maxZeit.
    ''' </summary>
    Private maxTemp As Decimal
    Private maxZeit As Integer
    ''' <summary>
    ''' True during frmVerlauf_Load so that Paint and the checkbox handler return early while the
    ''' controls are still being set up.
    ''' </summary>
    Private LadeVorgang As Boolean = False
    ''' <summary>
    ''' Set by DatenLesen only when a file was found or picked; Paint draws the chart only while it
    ''' is True.
    ''' </summary>
    Private dateiGeladen As Boolean = False
    ''' <summary>
    ''' Printer name taken from the settings when the form is created; starteDruck fills it from the
    ''' print dialog when it is empty, for this form only.
    ''' </summary>
    Private aktDrucker As String = My.Settings.Drucker
    ''' <summary>
    ''' Image resource from which each chart bitmap is created at a new size; the drawing code fills
    ''' over it before drawing.
    ''' </summary>
    Private mImage As Image = My.Resources.mBitmap
    ''' <summary>
    ''' Set when ZeichneDiagrammBild could not compute its horizontal scale; abGelegt then skips its
    ''' success message and clears the flag.
    ''' </summary>
    Private SpeicherProblem As Boolean = False
    ''' <summary>
    ''' Panel size and the plot area inside it, 90 units smaller in each direction, set once in
    ''' frmVerlauf_Load; all screen scales derive from dBreite and dHöhe.
    ''' </summary>
    Private gBreite As Single
    Private gHöhe As Single
    Private dBreite As Single
    Private dHöhe As Single
    ''' <summary>
    ''' First and last reading as full date-times and the span in minutes, or 14400 minutes (ten
    ''' days) in the decade view; ZeichneDiagrammBild sets them before ZeichneKurve scales x by
    ''' them.
    ''' </summary>
    Private StartZeitPunkt As DateTime
    Private StopZeitPunkt As DateTime
    Private gesZeit As Integer
    ''' <summary>
    ''' Plot width divided by the number of recording intervals in gesZeit; computing it in
    ''' ZeichneDiagrammBild is where a zero span fails.
    ''' </summary>
    Private schritt As Decimal
    ''' <summary>
    ''' End of the previous segment and the current curve point, shared by ZeichneDiagrammBild and
    ''' ZeichneKurve; they are zeroed before each curve so the first point starts at x 0.
    ''' </summary>
    Private altX As Decimal
    Private altY As Decimal
    Private neuX As Decimal
    Private neuY As Decimal
    ''' <summary>
    ''' Index of the first reading of each calendar day, in order, in 13 slots (0 to 12); anzTage
    ''' counts the entries. Slot 0 receives 1, because the first reading's date is later than the
    ''' default date at index 0.
    ''' </summary>
    Private DatumsZähler(12) As Integer
    Private anzTage As Short = 0
    Private graph(1) As PointF
    ''' <summary>
    ''' Black 1-unit pen for frame, ticks and scale; red 3-unit pen for the curve.
    ''' </summary>
    Private pSkala As Pen = New Pen(Color.Black, 1)
    Private pGraph As Pen = New Pen(Color.Red, 3)
    ''' <summary>
    ''' Counts failed scale computations on screen so the warning appears only the first time.
    ''' </summary>
    Private angezeigt As Integer = 0
    ''' <summary>
    ''' Änderung der Aufrufeigenschaften des Formulares:
    ''' - wenn geschlossen, werden Übersiichtsfenster und Menue aktiviert und Icons deaktiviert
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmVerlauf_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Reverses the menu state set in frmVerlauf_Load: New and Open are enabled again, and the
        ' print, PDF, save and copy entries are disabled.
        frmHintergrund.mnuNeu.Enabled = True
        frmHintergrund.tsmnuNeu.Enabled = True
        frmHintergrund.mnuÖffnen.Enabled = True
        frmHintergrund.tsmnuÖffnen.Enabled = True
        frmHintergrund.tsmDrucken.Enabled = False
        frmHintergrund.mnuPDF.Enabled = False
        frmHintergrund.tsmPDF.Enabled = False
        frmHintergrund.tsmSpeichern.Enabled = False
        frmHintergrund.tsmKopieren.Enabled = False
        frmHintergrund.mnuDrucken.Enabled = False
        frmHintergrund.mnuSpeichern.Enabled = False
        frmHintergrund.mnuKopieren.Enabled = False
        ' Brings the overview window to the front as this form goes away.
        frmÜbersicht.Activate()
        frmÜbersicht.SuspendLayout()
        frmHintergrund.SuspendLayout()
    End Sub
    ''' <summary>
    ''' Initialisierungs- und Zeichenvorgänge beim Laden des Formulares
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmVerlauf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The two SuspendLayout calls pair with ResumeLayout(False) and ResumeLayout(True) at the
        ' end; only the last one lays out pending changes.
        Me.SuspendLayout()
        ' Keeps Paint and the checkbox handler from acting until setup is complete.
        LadeVorgang = True
        Me.WindowState = FormWindowState.Maximized
        Me.Cursor = Cursors.AppStarting
        ' The form is maximized before its size is read, so the panel is the window less 360 by
        ' 300; a 1280 by 1024 window gives a 920 by 724 panel and an 830 by 634 plot area.
        pnlGrafik.Width = Me.Width - 360
        pnlGrafik.Height = Me.Height - 300
        gBreite = pnlGrafik.Width
        gHöhe = pnlGrafik.Height
        dBreite = gBreite - 90
        dHöhe = gHöhe - 90
        ' The panel stays hidden until the first Paint after loading.
        pnlGrafik.Visible = False
        Me.SuspendLayout()
        ' For channel data the caption and numbers come from the settings for KanalZeiger; for an
        ' external file DatenLesen fills the numbers from the file instead.
        If externeDaten = False Then
            Me.Text = My.Resources.VerlText & KanalZeiger
            txtAuftrNummer.Text = My.Settings.AuftragsNummer(KanalZeiger)
            txtFühlerNummer.Text = My.Settings.MessFühlerNr(KanalZeiger)
        End If
        lblDiagrammName.Left = (Me.Width / 2) - (lblDiagrammName.Width / 2)
        ' Only windows taller than 900 units centre the caption panel vertically.
        If Me.Height > 900 Then pnlBeschriftung.Top = CInt((Me.Height / 2) - (pnlBeschriftung.Height / 2))
        ' The buttons sit 6 units below the panel, centred under it.
        pnlButtons.Top = pnlGrafik.Top + pnlGrafik.Height + 6
        pnlButtons.Left = CInt(pnlGrafik.Left + (pnlGrafik.Width / 2) - (pnlButtons.Width / 2))
        lblDiagrammName.Left = pnlGrafik.Left
        ' While the chart is open, New and Open are off and print, PDF, save and copy are on;
        ' FormClosing reverses this.
        frmHintergrund.mnuNeu.Enabled = False
        frmHintergrund.tsmnuNeu.Enabled = False
        frmHintergrund.mnuÖffnen.Enabled = False
        frmHintergrund.tsmnuÖffnen.Enabled = False
        frmHintergrund.tsmDrucken.Enabled = True
        frmHintergrund.mnuPDF.Enabled = True
        frmHintergrund.tsmPDF.Enabled = True
        frmHintergrund.tsmSpeichern.Enabled = True
        frmHintergrund.tsmKopieren.Enabled = True
        frmHintergrund.mnuDrucken.Enabled = True
        frmHintergrund.mnuSpeichern.Enabled = True
        frmHintergrund.mnuKopieren.Enabled = True
        ' DatenLesen runs before the visibility checks below because it may fill the order and
        ' sensor numbers from an external file; if it finds no file, dateiGeladen stays False and
        ' the fallback title is used.
        DatenLesen(KanalZeiger)
        If dateiGeladen = False Then lblDiagrammName.Text = My.Resources.VerlLBLDiagName
        ' Setting the boxes raises CheckedChanged, which returns at once because LadeVorgang is
        ' still True, so nothing is written back to the settings here.
        chkLinien.Checked = My.Settings.LinienAnzeigen
        chkRG.Checked = My.Settings.RGAnzeigen
        chkDekade.Checked = My.Settings.DiagrammDekade
        lblBezeichnung.Text = My.Resources.VerlLblBezeichnung
        ' Each caption is centred on x = 120 using its width after the new text is set.
        lblBezeichnung.Left = 120 - (lblBezeichnung.Width / 2)
        lblAuftrNummer.Text = My.Resources.VerlLblAuftrNummer
        lblAuftrNummer.Left = 120 - (lblAuftrNummer.Width / 2)
        ' The order and sensor rows are shown only when there is a number to show.
        txtAuftrNummer.Visible = txtAuftrNummer.Text <> ""
        lblAuftrNummer.Visible = txtAuftrNummer.Visible
        lblFühlerNummer.Text = My.Resources.VerlLblFühlerNummer
        lblFühlerNummer.Left = 120 - (lblFühlerNummer.Width / 2)
        txtFühlerNummer.Visible = txtFühlerNummer.Text <> ""
        lblFühlerNummer.Visible = txtFühlerNummer.Visible
        lblMaxTemp.Text = My.Resources.VerlLblMaxTemp
        lblMaxTemp.Left = 120 - (lblMaxTemp.Width / 2)
        lblErreicht.Text = My.Resources.VerlLblErreicht
        lblErreicht.Left = 120 - (lblErreicht.Width / 2)
        lblRG.Left = 120 - (lblRG.Width / 2)
        lblErgebnis.Text = My.Resources.VerlLblErgebnis
        lblErgebnis.Left = 120 - (lblErgebnis.Width / 2)
        cmnuDrucken.Text = My.Resources.cmnuDrucken
        cmnuSpeichern.Text = My.Resources.cmnuSpeichern
        cmnuKopieren.Text = My.Resources.cmnuKopieren
        cmnuSchließen.Text = My.Resources.cmnuSchließen
        chkLinien.Text = My.Resources.VerlChkLinienAnzeigen
        chkRG.Text = My.Resources.VerlChkRG
        chkDekade.Text = My.Resources.VerlChkDekade
        grpLegende.Text = My.Resources.VerlGrpLegendeText
        btnDrucken.Text = My.Resources.VerlBtnDruckenText
        btnSpeichern.Text = My.Resources.VerlBtnSpeichernText
        btnSchließen.Text = My.Resources.VerlBtnSchließenText
        Me.Cursor = Cursors.Default
        ' From here on, Paint draws the chart and checkbox changes are saved.
        LadeVorgang = False
        Me.ResumeLayout(False)
        Me.ResumeLayout(True)
    End Sub
    Private Sub frmVerlauf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The form is hidden rather than closed, so FormClosing does not run and the menu state
        ' set at load stays.
        If e.KeyChar = "O" Or e.KeyChar = "o" Then
            Me.Hide()
            frmSetup.Show()
        End If
    End Sub
    ''' <summary>
    ''' Einlesen der Daten aus der betreffenden Datei:
    ''' 1. Vorbereitung, Festlegung des Dateinamens (muß bereits existieren, sonst wird die Datei gesucht (Dialog)
    ''' 2. Initialisierungen
    ''' 3. Einlesen der Datei mit redim in die Array-Variable
    ''' 4. Schlußwert(e) ermitteln
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <remarks></remarks>
    Sub DatenLesen(ByVal ID As Int16)
        ' Counts file lines; line k is stored at index k, starting at 1.
        Dim ZeilenZaehler As Integer = 0
        Dim Ergebnis As DialogResult
        Dim Gelesen As StreamReader
        Dim Auftragsnummer As String
        Dim Fühlernummer As String
        '1. Vorbereitung
        If ID < 1 Or My.Settings.ProbenName(ID) <> "" Then
            ' A channel's file is the sample name plus .xls in the storage folder; for external
            ' data the external path replaces it.
            dateiName = My.Settings.ProbenName(ID) & ".xls"
            komplettPfad = My.Settings.SpeicherPfad & "\" & dateiName
            'Übernahme externe Datei
            If externeDaten = True Then
                komplettPfad = ExternDatei
                ' The display name is the part after the last backslash or slash.
                dateiName = komplettPfad.Remove(0, (komplettPfad.LastIndexOfAny("\/") + 1))
            End If
            '2. Initialisierungen
            If File.Exists(komplettPfad) = False Then
                Ergebnis = MessageBox.Show(My.Resources.VerlFileNotExistText1 & dateiName & My.Resources.VerlFileNotExistText2, My.Resources.VerlFileNotExistCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If Ergebnis = DialogResult.Yes Then
                    If dlgDateiPfad.ShowDialog = DialogResult.Cancel Then Exit Sub
                    komplettPfad = dlgDateiPfad.FileName
                    dateiName = komplettPfad.Remove(0, (komplettPfad.LastIndexOfAny("\/") + 1))
                Else
                    dateiGeladen = False
                    Exit Sub
                End If
            End If
            dateiGeladen = True
            ' Title and description use the file name up to its first dot, so Probe.A.xls becomes
            ' Probe.
            lblDiagrammName.Text = My.Resources.VerlLBLDiagrammNameText & (Split(dateiName, ".")(0)) & """"
            '3. Einlesen der Datei mit redim in die Array-Variable
            txtBezeichnung.Text = IIf(externeDaten = True, (Split(dateiName, ".")(0)), My.Settings.ProbenName(ID))
            ' Each line grows DatenZeile by one element; ReDim Preserve copies the array every
            ' time, and the lines end up at indices 1 to n.
            Gelesen = New StreamReader(komplettPfad)
            While Not (Gelesen.EndOfStream)
                ZeilenZaehler += 1
                ReDim Preserve DatenZeile(ZeilenZaehler)
                DatenZeile(ZeilenZaehler) = Gelesen.ReadLine()
            End While
            Gelesen.Close()
            ' The value arrays are recreated without Preserve, cleared and sized like DatenZeile,
            ' so their indices match the line numbers.
            ReDim MessDatum(ZeilenZaehler)
            ReDim MessZeit(ZeilenZaehler)
            ReDim MessWert(ZeilenZaehler)
            ' The first line is both a reading (fields 0 to 2) and the header: field 3 gives the
            ' interval in minutes, and fields 4 and 5 give the order and sensor numbers. Too few
            ' fields for 4 or 5 throws inside the Try and leaves the numbers Nothing, which VB
            ' compares as equal to "" further down.
            SchreibIntervall = CInt(DatenZeile(1).Split(vbTab)(3))
            Try
                Auftragsnummer = CStr(IIf(IsNothing(DatenZeile(1).Split(vbTab)(4)), "", DatenZeile(1).Split(vbTab)(4)))
                Fühlernummer = CStr(IIf(IsNothing(DatenZeile(1).Split(vbTab)(5)), "", DatenZeile(1).Split(vbTab)(5)))
            Catch ex As Exception
            End Try
            '4. Lauftemperatur(en) ermitteln
            Dim ArrayEnde As Integer = DatenZeile.GetUpperBound(0)
            ' Every stored line is parsed as tab-separated date, time and value.
            ZeilenZaehler = 1
            While ZeilenZaehler <= ArrayEnde
                If IsNothing(DatenZeile(ZeilenZaehler)) = False Then
                    Dim Zeit As String = DatenZeile(ZeilenZaehler).Split(vbTab)(1)
                    Dim Stunde As String = Zeit.Split(":")(0)
                    ' Stelle is the length of the H:MM:SS or HH:MM:SS part, 7 for 9:05:00 and 8
                    ' for 14:05:00, so any suffix is cut off before CDate.
                    Dim Stelle As Integer = IIf(Stunde.Count = 1, 7, 8)
                    Dim Uhrzeit As DateTime = CDate(Zeit.Substring(0, Stelle))
                    If Zeit.Count > 8 Then
                        ' Turns a 12-hour reading into 24-hour time using the suffix after the
                        ' time and its space. "3:15:00 p.m." becomes 15:15 and "12:40:00 a.m."
                        ' becomes 00:40. Only the time of day is kept later, so the day that
                        ' AddHours rolls over does not matter.
                        If (Zeit.Substring(Stelle + 1) = "p.m.") And Not (Hour(Uhrzeit) = 12) Then Uhrzeit = Uhrzeit.AddHours(12)
                        If (Zeit.Substring(Stelle + 1) = "a.m.") And (Hour(Uhrzeit) = 12) Then Uhrzeit = Uhrzeit.AddHours(12)
                    End If
                    ' CDate and CDec parse the date and the value by the current culture's rules.
                    MessDatum(ZeilenZaehler) = CDate(DatenZeile(ZeilenZaehler).Split(vbTab)(0))
                    MessZeit(ZeilenZaehler) = Uhrzeit
                    MessWert(ZeilenZaehler) = CDec(DatenZeile(ZeilenZaehler).Split(vbTab)(2))
                    ' Strict greater-than keeps the first of several equal maxima.
                    If MessWert(ZeilenZaehler) > maxTemp Then
                        maxTemp = MessWert(ZeilenZaehler)
                        maxZeit = ZeilenZaehler
                    End If
                End If
                ZeilenZaehler += 1
            End While
        End If
        '5. Schlußwert(e) ermitteln
        Dim Zeitpunkt As DateTime
        Dim gesamtZeit As TimeSpan
        ' External file: the time to maximum runs from the first reading to the maximum reading,
        ' each rebuilt from its separate date and time.
        If externeDaten Then
            Zeitpunkt = CDate(Format(MessDatum(maxZeit), "d") & " " & Format(MessZeit(maxZeit), "T"))
            gesamtZeit = (Zeitpunkt - CDate(Format(MessDatum(1), "d") & " " & Format(MessZeit(1), "T")))
            'Auftrags- und Prüfnummer auslesen
            If Auftragsnummer <> "" Then
                Auftragsnummer = Auftragsnummer.TrimStart(" ")
                lblAuftrNummer.Visible = True
                txtAuftrNummer.Visible = True
                txtAuftrNummer.Text = Auftragsnummer
            End If
            If Fühlernummer <> "" Then
                Fühlernummer = Fühlernummer.TrimStart(" ")
                lblFühlerNummer.Visible = True
                txtFühlerNummer.Visible = True
                txtFühlerNummer.Text = Fühlernummer
            End If
        Else
            ' Channel data: a higher stored maximum for the channel replaces the file's maximum,
            ' together with its stored time.
            If My.Settings.MaxTemp(ID) > maxTemp Then
                maxTemp = CDec(My.Settings.MaxTemp(ID))
                Zeitpunkt = CDate(My.Settings.MaxZeitPunkt(ID))
            Else
                Zeitpunkt = CDate(Format(MessDatum(maxZeit), "d") & " " & Format(MessZeit(maxZeit), "T"))
            End If
            ' The span is counted from ten days before the stored sample end: an end on day 11 at
            ' 12:00 gives a reference of day 1 at 12:00, so a maximum on day 3 at 18:30 yields 2
            ' days 6:30.
            gesamtZeit = (Zeitpunkt - CDate(My.Settings.ProbenEnde(ID)).AddDays(-10))
        End If
        txtMaxTemp.Text = CStr(maxTemp)
        txtTage.Text = CStr(gesamtZeit.Days)
        ' Hours are not padded but minutes are, so 6 h 5 min shows as 6:05.
        txtZeit.Text = gesamtZeit.Hours & ":" & Format(gesamtZeit.Minutes, "00")
        ' The label text is completed with the result of frmÜbersicht.RotteGrad for the maximum.
        lblRG.Text = My.Resources.VerlLBLRGText & " " & frmÜbersicht.RotteGrad(maxTemp)
        ' Queues a repaint so the chart is drawn with the new data.
        Invalidate()
        ' Clearing externeDaten makes the next opening use the channel settings again.
        externeDaten = False
    End Sub
    ''' <summary>
    ''' Ereignisrutine, die bei jedem Bildaufbau aufgerufen wird.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmVerlauf_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Nothing is drawn during loading, so the panel first becomes visible on the first paint
        ' after setup.
        If LadeVorgang = True Then Exit Sub
        pnlGrafik.Visible = True
        Dim Hintergrund As Pen = New Pen(Color.FromArgb(227, 227, 227), 1)
        ' Light grey lines every 5 units from top to bottom form the lined background; they reach
        ' slightly past both side edges.
        For i As Integer = 5 To Me.Height - 1 Step 5
            e.Graphics.DrawLine(Hintergrund, -10, i, Me.Width + 20, i)
        Next
        ' On each form repaint, the chart is drawn onto the panel after the background.
        If dateiGeladen Then DiagrammZeichnen()
    End Sub
    ''' <summary>
    '''  Bereitstellung eines Grafikobjektes g auf Fensteroberfläche und Zeichenvorgang 
    '''  durch die Routine ZeichneDiagrammBild()
    ''' </summary>
    ''' <remarks></remarks>
    Sub DiagrammZeichnen()
        ' Screen drawing without footer; the panel graphics are created for each call and released
        ' afterwards, so nothing persists between paints.
        Dim g As Graphics = pnlGrafik.CreateGraphics()
        ZeichneDiagrammBild(g, False, True)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Mit dem Schließen wird auch gleich die Übersicht wieder eingeblendet.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Schließen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuSchließen.Click, btnSchließen.Click
        ' If the overview is not open, it is shown again inside frmHintergrund before closing;
        ' Close then raises FormClosing, which restores the menus.
        If ÜSichtOffen = False Then
            frmÜbersicht.MdiParent = frmHintergrund
            frmÜbersicht.Show()
        End If
        Me.SuspendLayout()
        Me.Close()
    End Sub
    Public Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click, cmnuDrucken.Click
        Dim s As String = My.Resources.VerlBtnDruckenClickText1 & vbCrLf & My.Resources.VerlBtnDruckenClickText2
        Dim Ergebnis As DialogResult = MessageBox.Show(s, My.Resources.VerlBtnDruckenClickCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Printing runs only after the user confirms.
        If Ergebnis = DialogResult.Yes Then starteDruck()
    End Sub
    Sub starteDruck()
        Dim g As Graphics = Me.CreateGraphics()
        Dim p As PrintDocument = New PrintDocument
        ' Without a stored printer, the print dialog supplies one; cancelling it shows a message
        ' and returns after the objects are released.
        If IsNothing(aktDrucker) Or aktDrucker = "" Then
            If dlgDrucken.ShowDialog() = DialogResult.OK Then
                aktDrucker = dlgDrucken.PrinterSettings.PrinterName
            Else
                MessageBox.Show(My.Resources.VerlDLGDruckenText, My.Resources.VerlDLGDruckenCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                g.Dispose() : p.Dispose()
                Exit Sub
            End If
        End If
        p.PrinterSettings.PrinterName = aktDrucker
        p.DocumentName = My.Resources.VerlDocName & " - " & My.Settings.ProbenName(KanalZeiger)
        ' The page is landscape; DruckDiagramm then lays out the footer in millimetres and the
        ' plot in display units.
        p.DefaultPageSettings.Landscape = True
        ' DruckDiagramm draws the page and does not set HasMorePages, so one page is printed.
        AddHandler p.PrintPage, AddressOf DruckDiagramm
        ' Errors from Print, such as an unknown printer name, are reported in a message instead of
        ' propagating.
        Try
            p.Print()
        Catch ex As Exception
            MessageBox.Show(My.Resources.VerlDruckErrorText, My.Resources.VerlDruckErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
        g.Dispose() : p.Dispose()
    End Sub
    Private Sub DruckDiagramm(ByVal obj As Object, ByVal e As PrintPageEventArgs)
        ' Footer on and screen off: the fixed 960 by 600 plot is placed by the paper branches of
        ' ZeichneDiagrammBild.
        ZeichneDiagrammBild(e.Graphics, True, False)
    End Sub
    Public Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click, cmnuSpeichern.Click
        ' Saves to a file named after the text in the description box.
        abGelegt(False, txtBezeichnung.Text)
    End Sub
    Private Sub cmnuKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKopieren.Click
        ' Copies the image to the clipboard, so no file name is needed.
        abGelegt(True, "")
    End Sub
    Public Sub abGelegt(ByVal abLage As Boolean, ByVal beZeichnung As String)
        ' JPEG is used when the GrafikFormat setting matches none of the listed texts.
        Dim speicherFormat As Imaging.ImageFormat = Imaging.ImageFormat.Jpeg
        Dim speicherStr As String = ".jpg"
        Select Case My.Settings.GrafikFormat
            Case "Bitmap (*.bmp)"
                speicherFormat = Imaging.ImageFormat.Bmp
                speicherStr = ".bmp"
            Case "Enhanced Metafile Format (*.emf)"
                speicherFormat = Imaging.ImageFormat.Emf
                speicherStr = ".emf"
            Case "Graphics Interchange Format (*.gif)"
                speicherFormat = Imaging.ImageFormat.Gif
                speicherStr = ".gif"
            Case "Joint Photographic Experts Group (*.jpg)"
                speicherFormat = Imaging.ImageFormat.Jpeg
                speicherStr = ".jpg"
            Case "W3C Portable Network Graphics (*.png)"
                speicherFormat = Imaging.ImageFormat.Png
                speicherStr = ".png"
            Case "Tagged Image File Format (*.tiff)"
                speicherFormat = Imaging.ImageFormat.Tiff
                speicherStr = ".tiff"
            Case "Windows metafile (*.wmf)"
                speicherFormat = Imaging.ImageFormat.Wmf
                speicherStr = ".wmf"
        End Select
        ' The 1120 by 760 pixel image is filled white; the image branch of ZeichneDiagrammBild
        ' puts the plot origin at (100, 660), so the 960 by 600 plot spans x 100 to 1060 and y 60
        ' to 660.
        Dim DiagrammBild As Bitmap = New Bitmap(mImage, 1120, 760)
        Dim zeichenBlatt As Graphics = Graphics.FromImage(DiagrammBild)
        zeichenBlatt.FillRectangle(Brushes.White, 0, 0, 1280, 1024)
        ZeichneDiagrammBild(zeichenBlatt, True, False, True)
        If abLage = True Then
            My.Computer.Clipboard.SetImage(DiagrammBild)
        Else
            Dim imgDateiname As String = My.Settings.SpeicherPfad & "\" & beZeichnung & speicherStr
            ' For an existing file, Yes overwrites, Cancel stops and No asks for another name; an
            ' empty answer keeps the original path, which is then overwritten.
            If File.Exists(imgDateiname) = True Then
                Dim Entscheidung As DialogResult = MessageBox.Show(My.Resources.VerlImgSaveFileExistText1 & beZeichnung & speicherStr & My.Resources.VerlImgSaveFileExistText2 & vbCrLf & My.Resources.VerlImgSaveFileExistText3 & vbCrLf & vbCrLf & My.Resources.VerlImgSaveFileExistText4, My.Resources.VerlImgSaveFileExistCaption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error)
                If Entscheidung = DialogResult.Cancel Then zeichenBlatt.Dispose() : DiagrammBild.Dispose() : Exit Sub
                If Entscheidung = DialogResult.No Then
                    beZeichnung = InputBox(My.Resources.VerlImgSaveNameText, My.Resources.VerlImgSaveNameCaption, txtBezeichnung.Text)
                    If beZeichnung <> "" Then imgDateiname = My.Settings.SpeicherPfad & "\" & beZeichnung & speicherStr
                End If
            End If
            Try
                ' Backslashes become the platform's directory separator before saving.
                DiagrammBild.Save(imgDateiname.Replace("\", Path.DirectorySeparatorChar), speicherFormat)
                ' If the drawing failed to scale, the file is still written, but the success
                ' message is skipped and the flag is cleared for the next save.
                If SpeicherProblem = False Then
                    MessageBox.Show("""" & beZeichnung & speicherStr & My.Resources.VerlImgSavedText1 & vbCrLf & vbCrLf & """" & My.Settings.SpeicherPfad & """" & vbCrLf & vbCrLf & My.Resources.VerlImgSavedText2, My.Resources.VerlImgSavedCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    SpeicherProblem = False
                End If
            Catch ex As Exception
                MessageBox.Show(My.Resources.VerlImgSaveErrorText, My.Resources.VerlImgSaveErrorCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        End If
        zeichenBlatt.Dispose()
        DiagrammBild.Dispose()
    End Sub
    Private Sub cmnuPDF_Click(ByVal sender As System.Object, ByVal a As System.EventArgs) Handles cmnuPDF.Click
        ExportPDF()
    End Sub
    ''' <summary>
    ''' Beim Export wird zunächst der Verlauf als Bild in die Windows-Zwischenablage 
    ''' kopiert (siehe Sub abGelegt) von dort in eine neue pdf-Datei mit Hilfe der 
    ''' Library "pdfsharp.dll" exportiert.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportPDF()
        Me.Cursor = Cursors.AppStarting
        ' The chart goes to the clipboard first and is read back below as a PNG stream, so this
        ' call has to come before GetImage.
        abGelegt(True, "")
        Dim pdfDoc As New PdfSharp.Pdf.PdfDocument()
        pdfDoc.Info.Title = "Musterfirma - ZENLEVIK"
        Dim pdfPage As PdfSharp.Pdf.PdfPage = pdfDoc.AddPage()
        pdfPage.Orientation = PdfSharp.PageOrientation.Landscape
        Dim xgr As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(pdfPage)
        Dim bildStrom As New MemoryStream : My.Computer.Clipboard.GetImage().Save(bildStrom, Imaging.ImageFormat.Png) : bildStrom.Position = 0
        ' The image is drawn 720 by 463 points in size, 56 points from the left and 62 from the
        ' top of the landscape page.
        xgr.DrawImage(PdfSharp.Drawing.XImage.FromStream(bildStrom), 56, 62, 720, 463)
        Try
            ' The PDF goes next to the data file and takes the name before the first dot, so
            ' ...\Probe1.xls gives ...\Probe1.pdf; DateiVorhanden returns "" when the user
            ' cancels, and then nothing is saved.
            Dim Dateiname As String = DateiVorhanden(System.IO.Path.Combine(komplettPfad.Remove(komplettPfad.LastIndexOfAny("\/")), Me.dateiName.Split(".")(0) & ".pdf"))
            If Dateiname <> "" Then pdfDoc.Save(Dateiname)
            If Dateiname <> "" Then System.Windows.Forms.MessageBox.Show("PDF_Dokument erfolgreich erstellt", Dateiname.Substring(Dateiname.LastIndexOf("\") + 1), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Probleme beim Export:" & vbCrLf & ex.Message)
        Finally
            ' The clipboard is cleared whether or not the export succeeded, so the chart image
            ' does not stay there.
            My.Computer.Clipboard.Clear()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Returns the path to write to and asks the user only when the file exists. Yes keeps the path
    ''' and Cancel returns "". No asks for a new name in the data file's folder and checks that name
    ''' again by calling this function. The result is then passed to Globale.globFileInUse; if that
    ''' returns True, Cancel in the following message makes the result "", while OK keeps the path
    ''' without checking again.
    ''' </summary>
    Private Function DateiVorhanden(ByVal fileName As String) As String
        If System.IO.File.Exists(fileName) Then
            Dim Entscheidung As DialogResult = System.Windows.Forms.MessageBox.Show("Die Datei " & fileName & " existiert bereits. Möchten Sie sie überschreiben?" & vbCrLf & vbCrLf & "Um die Datei zu überschrieben, klicken Sie ""Ja""," & vbCrLf & "um einen neuen Dateinamen zu vergeben, klicken Sie ""Nein""." & vbCrLf & "Klicken Sie ""Abbrechen"", um den Vorgang abzubrechen.", "Datei bereits vorhanden!", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Warning)
            If Entscheidung = DialogResult.Cancel Then
                fileName = ""
            ElseIf Entscheidung = DialogResult.No Then
                Dim neuName As String = dateiName.Split(".")(0)
                Dim eingabeName As String = InputBox("Geben Sie hier einen neuen Dateinamen ein." & vbCrLf & "Die Endung "".pdf"" wird automatisch angefügt.", "Neuer Dateiname", neuName)
                ' A cancelled prompt returns "", which cancels the export.
                If eingabeName = "" Then Return ""
                ' The new name gets the folder of komplettPfad, including its trailing separator,
                ' and the .pdf ending.
                fileName = komplettPfad.Substring(0, komplettPfad.LastIndexOfAny("\/") + 1) & eingabeName & ".pdf"
                fileName = DateiVorhanden(fileName)
            End If
            If Globale.globFileInUse(fileName) Then
                If MessageBox.Show("Die Datei " & fileName & " kann nicht überschrieben werden. Möglicherweise ist sie bereits geöffnet." & vbCrLf & "Schließen Sie die Datei und klicken Sie dann ""OK"", um die Datei zu überschreiben oder klicken Sie ""Abbrechen"", um den Vorgang abzubrechen.", "Datei bereits geöffnet!", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = DialogResult.Cancel Then fileName = ""
            End If
        End If
        Return fileName
    End Function
    Private Sub chkLegende_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLinien.CheckedChanged, chkRG.CheckedChanged, chkDekade.CheckedChanged
        ' Ignored during loading; after that, each change stores all three options, saves the
        ' settings and repaints.
        If LadeVorgang = True Then Exit Sub
        My.Settings.DiagrammDekade = chkDekade.Checked
        My.Settings.LinienAnzeigen = chkLinien.Checked
        My.Settings.RGAnzeigen = chkRG.Checked
        My.Settings.Save()
        Me.Invalidate()
    End Sub
    Private Sub VerlaufAlsImage(ByVal screen As Boolean)
        ' The curve is drawn into an off-screen bitmap the size of the plot area and copied onto
        ' the panel at (60, 10); its bottom edge, 10 + dHöhe = gHöhe - 80, matches the axis origin
        ' that ZeichneDiagrammBild uses on screen.
        Dim VerlaufGrafik As Bitmap = New Bitmap(mImage, dBreite, dHöhe)
        Dim Zeichenblatt As Graphics = pnlGrafik.CreateGraphics()
        Dim g As Graphics = Graphics.FromImage(VerlaufGrafik)
        g.FillRectangle(Brushes.LemonChiffon, 0, 0, dBreite, dHöhe)
        ZeichneKurve(g, screen)
        Zeichenblatt.DrawImage(VerlaufGrafik, 60, 10)
        g.Dispose()
        VerlaufGrafik.Dispose()
        Zeichenblatt.Dispose()
    End Sub
    ''' <summary>
    ''' Zeichnen der Legende
    ''' </summary>
    ''' <param name="g"></param>
    ''' <remarks></remarks>
    Private Sub ZeichneDiagrammBild(ByVal g As Graphics, ByVal fußZeile As Boolean, ByVal screen As Boolean, Optional ByVal pic As Boolean = False)
        ' Draws the axis captions and, with fußZeile, the title, date, company line and logo; then
        ' the value axis, the date axis and, on paper and in images, the plot and curve. Callers
        ' pass fußZeile True with screen False (print, image) or fußZeile False with screen True
        ' (panel).
        Dim Rand As Pen = New Pen(Color.Gray, 1)
        Dim Innenraum As SolidBrush = New SolidBrush(Color.LemonChiffon)
        Dim strPosF As New StringFormat
        Dim schriftArtF As Font = New Font("Arial", 8)
        Dim Schrift As Font = New Font("Courier New", 13)
        Dim sString As String
        Dim gefüllt As Boolean = False
        Dim TagesWechsel As DateTime
        Dim TagesAnzahl As Integer
        ' The footer is laid out in millimetres. A -90° rotation maps (x, y) to (y, -x), so the y
        ' caption drawn at (-105, 10) runs bottom to top about 10 mm from the left and 105 mm
        ' down; 148.5 mm is half of 297 mm, which centres text across an A4 landscape page.
        If fußZeile = True Then
            g.PageUnit = GraphicsUnit.Millimeter
            g.RotateTransform(-90)
            sString = My.Resources.VerlDiagBeschrY
            strPosF.Alignment = StringAlignment.Center
            g.DrawString(sString, schriftArtF, Brushes.Black, -105, 10, strPosF)
            g.ResetTransform()
            sString = My.Resources.VerlDiagBeschrX
            strPosF.Alignment = StringAlignment.Center
            g.DrawString(sString, schriftArtF, Brushes.Black, 148.5, 185, strPosF)
            schriftArtF = New Font("Arial", 13)
            sString = lblDiagrammName.Text
            strPosF.Alignment = StringAlignment.Center
            g.DrawString(sString, schriftArtF, Brushes.DarkBlue, 148.5, 5, strPosF)
            schriftArtF = New Font("Arial", 9)
            sString = Format(Date.Today, "dd.MM.yyyy")
            strPosF.Alignment = StringAlignment.Near
            g.DrawString(sString, schriftArtF, Brushes.DarkBlue, 10, 190, strPosF)
            sString = "Musterfirma GmbH & Co. KG - RM 82"
            strPosF.Alignment = StringAlignment.Far
            g.DrawString(sString, schriftArtF, Brushes.DarkBlue, 265, 190, strPosF)
            Dim UE_Logo As Image = My.Resources.Logo
            Dim Rechteck As Rectangle = New Rectangle(270, 184, 16, 9)
            g.DrawImage(UE_Logo, Rechteck)
            ' Back to display units, which are pixels in a bitmap and 1/100 inch on a printer; the
            ' origin then moves to the plot's bottom-left corner, (100, 660) for images and (100,
            ' 690) for paper.
            g.PageUnit = GraphicsUnit.Display
            If pic = True Then
                If screen Then
                    g.TranslateTransform(100, gHöhe - 30)
                Else
                    g.TranslateTransform(100, 660)
                End If
            Else
                If screen Then
                    g.TranslateTransform(100, gHöhe)
                Else
                    g.TranslateTransform(100, 690)
                End If
            End If
        Else
            ' On screen the origin is the plot's bottom-left corner, (60, gHöhe - 80); after the
            ' rotation, (300, -55) lands 55 units left of it and 300 units up.
            If screen Then
                g.TranslateTransform(60, gHöhe - 80)
            Else
                g.TranslateTransform(60, 610)
            End If
            g.RotateTransform(-90)
            sString = My.Resources.VerlDiagBeschrY
            strPosF.Alignment = StringAlignment.Center
            g.DrawString(sString, schriftArtF, Brushes.Black, 300, -55, strPosF)
            g.ResetTransform()
            If screen Then
                g.TranslateTransform(60, gHöhe - 80)
            Else
                g.TranslateTransform(60, 610)
            End If
            ' The time caption is centred under the plot, at half of dBreite on screen.
            Dim zP As Integer = IIf(screen = True, dBreite / 2, 480)
            sString = My.Resources.VerlDiagBeschrX
            strPosF.Alignment = StringAlignment.Center
            g.DrawString(sString, schriftArtF, Brushes.Black, zP, 55, strPosF)
        End If
        '''''''''''''''''''Ende zeichnen der Legende'''''''''''''''''''''''
        ReDim graph(MessWert.GetUpperBound(0) - 1)
        ' Start and stop are rebuilt as full date-times from the first and last readings.
        StartZeitPunkt = CDate(Format(MessDatum(1), "d") & " " & Format(MessZeit(1), "T"))
        StopZeitPunkt = CDate(Format(MessDatum(MessWert.GetUpperBound(0)), "d") & " " & Format(MessZeit(MessWert.GetUpperBound(0)), "T"))
        ' The decade view always spans 14400 minutes; otherwise the measured span is used, for
        ' example 2880 for readings from 08:00 on one day to 08:00 two days later.
        gesZeit = IIf(My.Settings.DiagrammDekade = True, 60 * 24 * 10, (StopZeitPunkt - StartZeitPunkt).TotalMinutes)
        ' If the span is zero, for instance a file with a single reading, the quotient is infinite
        ' and converting it to Decimal throws. The handler then sets SpeicherProblem so that
        ' abGelegt skips its success message. On screen the message is shown once (angezeigt is
        ' counted first), as each repaint, also one while or after the message shows, draws the
        ' chart again.
        Try
            If screen Then
                schritt = dBreite / (gesZeit / My.Settings.SpeicherIntervall)
            Else
                schritt = 960 / (gesZeit / My.Settings.SpeicherIntervall)
            End If
        Catch ex As Exception
            If screen Then angezeigt += 1
            If Not screen Or angezeigt = 1 Then MessageBox.Show(My.Resources.VerlZeichenProblemText, My.Resources.VerlZeichenProblemCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            SpeicherProblem = True
            Exit Sub
        End Try
        ' Zeroed so that the first curve point starts at x 0.
        altX = 0
        altY = 0
        neuX = 0
        neuY = 0
        ' On screen the curve goes through VerlaufAlsImage into its own bitmap; on paper and in
        ' images it is drawn here onto g, with the same scale and gap rules as ZeichneKurve.
        If screen Then
            VerlaufAlsImage(screen)
        Else
            ' Plot box 960 units wide and 600 high above the origin, at 6 units per degree, so 100
            ' sits at the top.
            g.FillRectangle(Innenraum, 0, -600, 960, 600)
            g.DrawLine(pSkala, 0, 10, 0, 0)
            If chkLinien.CheckState = CheckState.Checked Then
                ZeichneHilfsLinien(g, screen)
            End If
            If chkRG.CheckState = CheckState.Checked Then
                ZeichneRottegradLinien(g, screen)
            End If
            g.DrawRectangle(pSkala, 0, -600, 960, 600)
            For x As Integer = 0 To MessWert.GetUpperBound(0) - 1
                If x = 0 Then
                    neuX = 0
                Else
                    ' x is the minutes since start times 960 / gesZeit; with a 2880-minute span, a
                    ' reading 12 hours in lands at 720 × 960 / 2880 = 240.
                    neuX = CDec((CDate(Format(MessDatum(x + 1), "d") & " " & Format(MessZeit(x + 1), "T")) - StartZeitPunkt).TotalMinutes * 960 / gesZeit)
                End If
                neuY = MessWert(x + 1) * -6
                ' A segment is drawn only when two readings are at most three intervals apart, so
                ' with a 10-minute interval a 31-minute gap leaves a break. The first reading is
                ' compared with the default date at index 0, so no segment leads into it.
                If (CDate(Format(MessDatum(x + 1), "d") & " " & Format(MessZeit(x + 1), "T")) - CDate(Format(MessDatum(x), "d") & " " & Format(MessZeit(x), "T"))).TotalMinutes <= (SchreibIntervall * 3) Then g.DrawLine(pGraph, altX, altY, neuX, neuY)

                ' altX is rounded down slightly: 500 becomes 499 (500 × 0.999 = 499.5, truncated).
                altX = Int(neuX * 0.999)
                altY = neuY
                ' A later date than the previous reading records the index of the new day's first
                ' reading for the date axis.
                If MessDatum(x + 1) > MessDatum(x) Then
                    DatumsZähler(anzTage) = x + 1
                    anzTage += 1
                End If
            Next
            strPosF.Alignment = StringAlignment.Center
        End If
        schriftArtF = New Font("Arial", 10)
        ' Value axis: eleven ticks labelled 0 to 100 in steps of 10, with shorter ticks halfway
        ' between; one step is dHöhe / 10 on screen and 60 units on paper, and each label is
        ' centred vertically on its tick.
        For i As Integer = 0 To 10
            If screen Then
                g.DrawLine(pSkala, (-10), i * dHöhe / -10, 0, i * dHöhe / -10)
                If i < 10 Then g.DrawLine(pSkala, (-5), i * dHöhe / -10 - dHöhe / 20, 0, i * dHöhe / -10 - dHöhe / 20)
            Else
                g.DrawLine(pSkala, (-10), i * -60, 0, i * -60)
                If i < 10 Then g.DrawLine(pSkala, (-5), i * -60 - 30, 0, i * -60 - 30)
            End If
            sString = CStr(i * 10)
            strPosF.Alignment = StringAlignment.Far
            g.DrawString(sString, schriftArtF, Brushes.Black, -15, i * IIf(screen, dHöhe, 600) / -10 - g.MeasureString(sString, schriftArtF).Height / 2, strPosF)
        Next
        strPosF.Alignment = StringAlignment.Center
        ' DatumsZähler(1) is the first reading of the second calendar day, so TagesWechsel is the
        ' midnight that starts that day, and TagesAnzahl is the minutes from the first reading to
        ' it, such as 600 for a start at 14:00. With a single day, the whole span is used instead.
        TagesWechsel = CDate(Format(MessDatum(DatumsZähler(1)), "d") & " " & "00:00:00")
        If anzTage > 1 Then
            TagesAnzahl = (TagesWechsel - StartZeitPunkt).TotalMinutes
        Else
            TagesAnzahl = (StopZeitPunkt - StartZeitPunkt).TotalMinutes
        End If
        If gefüllt = False Then
            ' Decade view: the first tick sits at the first midnight and the following ones are a
            ' tenth of the width apart (96 units on paper); with a 14:00 start, the first paper
            ' tick is at 600 × 960 / 14400 = 40.
            If My.Settings.DiagrammDekade = True Then
                Dim Zeitpunkt As Integer = IIf(screen = True, TagesAnzahl * dBreite / (60 * 24 * 10), (TagesAnzahl * 960) / (60 * 24 * 10))
                For i As Integer = 0 To 10
                    If i <> 10 Then g.DrawLine(pSkala, Zeitpunkt, 0, Zeitpunkt, 10)
                    sString = Format(StartZeitPunkt.AddDays(i), "d")
                    ' The first label is centred between the left edge and the first tick, and the
                    ' last label in the space to the right edge, each only if it fits; the labels
                    ' in between sit 48 units, half a paper slot, left of their tick.
                    If i = 0 Then
                        If g.MeasureString(sString, schriftArtF).Width <= Zeitpunkt Then g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt / 2, 10, strPosF)
                    ElseIf i = 10 Then
                        If screen Then
                            If g.MeasureString(sString, schriftArtF).Width <= dBreite - Zeitpunkt Then g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt + ((dBreite - Zeitpunkt) / 2), 10, strPosF)
                        Else
                            If g.MeasureString(sString, schriftArtF).Width <= 960 - Zeitpunkt Then g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt + ((960 - Zeitpunkt) / 2), 10, strPosF)
                        End If
                    Else
                        g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt - 48, 10, strPosF)
                    End If
                    If screen Then
                        Zeitpunkt = Zeitpunkt + dBreite / 10
                    Else
                        Zeitpunkt = Zeitpunkt + 96
                    End If
                Next
            Else
                ' Span view: a single day gets its date centred at 480; otherwise a tick goes at
                ' each midnight inside the plot, and one day is 1440 × width / gesZeit units wide.
                If anzTage = 1 Then g.DrawString(Format(StartZeitPunkt, "d"), schriftArtF, Brushes.Black, 480, 10, strPosF)
                Dim Zeitpunkt As Integer = IIf(screen = True, TagesAnzahl * (dBreite / gesZeit), TagesAnzahl * (960 / gesZeit))
                Dim tempZeit As Integer = 0
                For i As Integer = 0 To anzTage - 1
                    If screen Then
                        If Zeitpunkt <= dBreite Then
                            g.DrawLine(pSkala, Zeitpunkt, 0, Zeitpunkt, 10)
                        End If
                    Else
                        If Zeitpunkt <= 960 Then
                            g.DrawLine(pSkala, Zeitpunkt, 0, Zeitpunkt, 10)
                        End If
                    End If
                    sString = Format(StartZeitPunkt.AddDays(i), "d")
                    ' The first date is centred before the first midnight; middle dates are
                    ' centred half a day left of the tick that ends their day; the last date is
                    ' centred between the previous tick, tempZeit, and the right edge. The first
                    ' and last labels are skipped when they do not fit.
                    If i = 0 Then
                        If g.MeasureString(sString, schriftArtF).Width <= Zeitpunkt Then g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt / 2, 10, strPosF)
                    ElseIf i = anzTage - 1 Then
                        If screen Then
                            If g.MeasureString(sString, schriftArtF).Width <= dBreite - tempZeit Then g.DrawString(sString, schriftArtF, Brushes.Black, tempZeit + ((dBreite - tempZeit) / 2), 10, strPosF)
                        Else
                            If g.MeasureString(sString, schriftArtF).Width <= 960 - tempZeit Then g.DrawString(sString, schriftArtF, Brushes.Black, tempZeit + ((960 - tempZeit) / 2), 10, strPosF)
                        End If
                    Else
                        If screen Then
                            g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt - ((1440 * (dBreite / gesZeit)) / 2), 10, strPosF)
                        Else
                            g.DrawString(sString, schriftArtF, Brushes.Black, Zeitpunkt - ((1440 * (960 / gesZeit)) / 2), 10, strPosF)
                        End If
                    End If
                    ' The current tick is kept before advancing, as the left bound for the last
                    ' label.
                    tempZeit = Zeitpunkt
                    If screen Then
                        Zeitpunkt = Zeitpunkt + (1440 * (dBreite / gesZeit))
                    Else
                        Zeitpunkt = Zeitpunkt + (1440 * (960 / gesZeit))
                    End If
                Next
            End If
            gefüllt = True
        End If
        ' Reset so the next drawing pass counts days from zero; both ZeichneKurve and the paper
        ' loop above add to it.
        anzTage = 0
    End Sub
    Private Sub ZeichneKurve(ByVal g As Graphics, ByVal screen As Boolean)
        ' The origin moves to the bottom-left of the target, and values are negated so that they
        ' rise upwards.
        If screen Then g.TranslateTransform(0, dHöhe)
        If screen = False Then g.TranslateTransform(0, 600)
        ' The guide lines are drawn first, so the curve lies on top of them.
        If chkLinien.Checked Then ZeichneHilfsLinien(g, screen)
        If chkRG.Checked Then ZeichneRottegradLinien(g, screen)
        For i As Integer = 0 To MessWert.GetUpperBound(0) - 1
            If screen Then
                ' On screen, x = minutes since StartZeitPunkt × dBreite / gesZeit and y = value ×
                ' dHöhe / -100, so 100 reaches the top; for i = 0, neuX keeps the 0 that
                ' ZeichneDiagrammBild sets before calling.
                If i <> 0 Then neuX = CDec((CDate(Format(MessDatum(i + 1), "d") & " " & Format(MessZeit(i + 1), "T")) - StartZeitPunkt).TotalMinutes * dBreite / gesZeit)
                neuY = CDec(MessWert(i + 1) * dHöhe / -100)
            Else
                If i <> 0 Then neuX = CDec((CDate(Format(MessDatum(i + 1), "d") & " " & Format(MessZeit(i + 1), "T")) - StartZeitPunkt).TotalMinutes * 960 / gesZeit)
                neuY = MessWert(i + 1) * -6
            End If
            ' The same three-interval gap rule as in the paper loop of ZeichneDiagrammBild.
            If (CDate(Format(MessDatum(i + 1), "d") & " " & Format(MessZeit(i + 1), "T")) - CDate(Format(MessDatum(i), "d") & " " & Format(MessZeit(i), "T"))).TotalMinutes <= (SchreibIntervall * 3) Then g.DrawLine(pGraph, altX, altY, neuX, neuY)
            altX = Int(neuX * 0.999)
            altY = neuY
            ' Day changes are collected here for the screen date axis, which ZeichneDiagrammBild
            ' draws after this returns.
            If MessDatum(i + 1) > MessDatum(i) Then
                DatumsZähler(anzTage) = i + 1
                anzTage += 1
            End If
        Next
        If screen Then
            ' The frame is one unit smaller than the plot, so its right and bottom edges stay
            ' inside the bitmap.
            g.DrawRectangle(pSkala, 0, dHöhe * -1, dBreite - 1, dHöhe - 1)
        Else
            g.DrawRectangle(pSkala, 0, -600, 960 - 1, 600 - 1)
        End If
        g.ResetTransform()
    End Sub
    Private Sub ZeichneHilfsLinien(ByVal g As Graphics, ByVal screen As Boolean)
        Dim LinienStift As Pen = New Pen(Color.LightGray, 0.5)
        ' Grid lines at 10 to 90 in steps of 10. With an en or en-US interface they end earlier
        ' (dBreite - 200, or 760 on paper) than with others (dBreite - 90, or 870), leaving room
        ' for the labels that ZeichneRottegradLinien writes at dBreite - 195 or 765, versus
        ' dBreite - 80 or 875.
        For i As Int16 = 1 To 9
            If My.Application.UICulture.Name = "en-US" Or My.Application.UICulture.Name = "en" Then
                If screen Then
                    g.DrawLine(LinienStift, 0, i * dHöhe / -10, dBreite - 200, i * dHöhe / -10)
                Else
                    g.DrawLine(LinienStift, 0, i * (-60), 760, i * (-60))
                End If
            Else
                If screen Then
                    g.DrawLine(LinienStift, 0, i * dHöhe / -10, dBreite - 90, i * dHöhe / -10)
                Else
                    g.DrawLine(LinienStift, 0, i * (-60), 870, i * (-60))
                End If
            End If
        Next
        ' Lighter half-step lines sit half a step (5 °C, 30 units on paper) from each main line.
        LinienStift = New Pen(Color.FromArgb(230, 230, 230), 0.25)
        For i As Int16 = 1 To 10
            If My.Application.UICulture.Name = "en-US" Or My.Application.UICulture.Name = "en" Then
                If screen Then
                    g.DrawLine(LinienStift, 0, i * dHöhe / -10 + dHöhe / 20, dBreite - 200, i * dHöhe / -10 + dHöhe / 20)
                Else
                    g.DrawLine(LinienStift, 0, i * (-60) + 30, 760, i * (-60) + 30)
                End If
            Else
                If screen Then
                    g.DrawLine(LinienStift, 0, i * dHöhe / -10 + dHöhe / 20, dBreite - 90, i * dHöhe / -10 + dHöhe / 20)
                Else
                    g.DrawLine(LinienStift, 0, i * (-60) + 30, 870, i * (-60) + 30)
                End If
            End If
        Next
    End Sub
    Private Sub ZeichneRottegradLinien(ByVal g As Graphics, ByVal screen As Boolean)
        Dim schrift As Font = New Font("Courier New", 13)
        Dim strPosF As New StringFormat
        Dim gStandard As Pen = New Pen(Color.Gray, 1)
        strPosF.Alignment = StringAlignment.Near
        Dim textPunkt As Int32
        ' The label position depends on the interface language in the same way as the grid line
        ' ends.
        If screen Then
            textPunkt = dBreite - 80
            If My.Application.UICulture.Name = "en-US" Or My.Application.UICulture.Name = "en" Then textPunkt = dBreite - 195
            ' The label tops sit at 160 to 400 paper units, which is 26.7, 36.7, 46.7, 56.7 and
            ' 66.7 degrees, each 3.3 below a multiple of ten from 30 to 70. RG_Offset, in degrees,
            ' shifts labels and lines alike; on screen, dHöhe / 600 converts paper units and dHöhe
            ' / 100 converts degrees.
            g.DrawString(My.Resources.VerlDiagRGV, schrift, Brushes.Gray, textPunkt, dHöhe * -160 / 600 - RG_Offset * dHöhe / 100, strPosF)
            g.DrawString(My.Resources.VerlDiagRGIV, schrift, Brushes.Gray, textPunkt, dHöhe * -220 / 600 - RG_Offset * dHöhe / 100, strPosF)
            g.DrawString(My.Resources.VerlDiagRGIII, schrift, Brushes.Gray, textPunkt, dHöhe * -280 / 600 - RG_Offset * dHöhe / 100, strPosF)
            g.DrawString(My.Resources.VerlDiagRGII, schrift, Brushes.Gray, textPunkt, dHöhe * -340 / 600 - RG_Offset * dHöhe / 100, strPosF)
            g.DrawString(My.Resources.VerlDiagRGI, schrift, Brushes.Gray, textPunkt, dHöhe * -400 / 600 - RG_Offset * dHöhe / 100, strPosF)
            ' Boundary lines at 30, 40, 50 and 60 degrees plus RG_Offset, across the full width.
            For j As Int16 = 30 To 60 Step 10
                g.DrawLine(gStandard, 0, (j + RG_Offset) * dHöhe / -100, dBreite, (j + RG_Offset) * dHöhe / -100)
            Next
        Else
            textPunkt = 875
            If My.Application.UICulture.Name = "en-US" Or My.Application.UICulture.Name = "en" Then textPunkt = 765
            g.DrawString(My.Resources.VerlDiagRGV, schrift, Brushes.Gray, textPunkt, -160 - (RG_Offset * 6), strPosF)
            g.DrawString(My.Resources.VerlDiagRGIV, schrift, Brushes.Gray, textPunkt, -220 - (RG_Offset * 6), strPosF)
            g.DrawString(My.Resources.VerlDiagRGIII, schrift, Brushes.Gray, textPunkt, -280 - (RG_Offset * 6), strPosF)
            g.DrawString(My.Resources.VerlDiagRGII, schrift, Brushes.Gray, textPunkt, -340 - (RG_Offset * 6), strPosF)
            g.DrawString(My.Resources.VerlDiagRGI, schrift, Brushes.Gray, textPunkt, -400 - (RG_Offset * 6), strPosF)
            For j As Int16 = 30 To 60 Step 10
                g.DrawLine(gStandard, 0, (j + RG_Offset) * -6, 960, (j + RG_Offset) * -6)
            Next
        End If
    End Sub
End Class
