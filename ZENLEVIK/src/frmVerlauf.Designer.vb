<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerlauf
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerlauf))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDiagrammName = New System.Windows.Forms.Label()
        Me.cmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuSchließen = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgDateiPfad = New System.Windows.Forms.OpenFileDialog()
        Me.dlgDrucken = New System.Windows.Forms.PrintDialog()
        Me.pnlGrafik = New System.Windows.Forms.Panel()
        Me.pnlBeschriftung = New System.Windows.Forms.Panel()
        Me.lblBezeichnung = New System.Windows.Forms.Label()
        Me.grpLegende = New System.Windows.Forms.GroupBox()
        Me.chkDekade = New System.Windows.Forms.CheckBox()
        Me.chkRG = New System.Windows.Forms.CheckBox()
        Me.chkLinien = New System.Windows.Forms.CheckBox()
        Me.lblRG = New System.Windows.Forms.Label()
        Me.lblGradC = New System.Windows.Forms.Label()
        Me.txtMaxTemp = New System.Windows.Forms.TextBox()
        Me.lblErgebnis = New System.Windows.Forms.Label()
        Me.lblZeit = New System.Windows.Forms.Label()
        Me.lblFühlerNummer = New System.Windows.Forms.Label()
        Me.lblTage = New System.Windows.Forms.Label()
        Me.txtZeit = New System.Windows.Forms.TextBox()
        Me.txtTage = New System.Windows.Forms.TextBox()
        Me.lblErreicht = New System.Windows.Forms.Label()
        Me.lblMaxTemp = New System.Windows.Forms.Label()
        Me.txtBezeichnung = New System.Windows.Forms.TextBox()
        Me.lblAuftrNummer = New System.Windows.Forms.Label()
        Me.txtFühlerNummer = New System.Windows.Forms.TextBox()
        Me.txtAuftrNummer = New System.Windows.Forms.TextBox()
        Me.picUELogo = New System.Windows.Forms.PictureBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnSchließen = New System.Windows.Forms.Button()
        Me.btnDrucken = New System.Windows.Forms.Button()
        Me.cmnu.SuspendLayout()
        Me.pnlBeschriftung.SuspendLayout()
        Me.grpLegende.SuspendLayout()
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDiagrammName
        '
        Me.lblDiagrammName.BackColor = System.Drawing.Color.Transparent
        Me.lblDiagrammName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiagrammName.ForeColor = System.Drawing.Color.Navy
        Me.lblDiagrammName.Location = New System.Drawing.Point(260, 39)
        Me.lblDiagrammName.Name = "lblDiagrammName"
        Me.lblDiagrammName.Size = New System.Drawing.Size(1050, 36)
        Me.lblDiagrammName.TabIndex = 5
        Me.lblDiagrammName.Text = "Temperaturverlauf - Probe "" """
        Me.lblDiagrammName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmnu
        '
        Me.cmnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuDrucken, Me.cmnuSpeichern, Me.ToolStripSeparator1, Me.cmnuKopieren, Me.ToolStripSeparator2, Me.cmnuPDF, Me.ToolStripSeparator3, Me.cmnuSchließen})
        Me.cmnu.Name = "cmnu"
        Me.cmnu.Size = New System.Drawing.Size(267, 132)
        '
        'cmnuDrucken
        '
        Me.cmnuDrucken.Name = "cmnuDrucken"
        Me.cmnuDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.cmnuDrucken.Size = New System.Drawing.Size(266, 22)
        Me.cmnuDrucken.Text = "Diagramm drucken"
        '
        'cmnuSpeichern
        '
        Me.cmnuSpeichern.Name = "cmnuSpeichern"
        Me.cmnuSpeichern.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.cmnuSpeichern.Size = New System.Drawing.Size(266, 22)
        Me.cmnuSpeichern.Text = "Diagramm als Bild speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(263, 6)
        '
        'cmnuKopieren
        '
        Me.cmnuKopieren.Name = "cmnuKopieren"
        Me.cmnuKopieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmnuKopieren.Size = New System.Drawing.Size(266, 22)
        Me.cmnuKopieren.Text = "Diagramm kopieren"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(263, 6)
        '
        'cmnuPDF
        '
        Me.cmnuPDF.Name = "cmnuPDF"
        Me.cmnuPDF.Size = New System.Drawing.Size(266, 22)
        Me.cmnuPDF.Text = "Export PDF"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(263, 6)
        '
        'cmnuSchließen
        '
        Me.cmnuSchließen.Name = "cmnuSchließen"
        Me.cmnuSchließen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.cmnuSchließen.Size = New System.Drawing.Size(266, 22)
        Me.cmnuSchließen.Text = "Diagramm schließen"
        '
        'dlgDateiPfad
        '
        Me.dlgDateiPfad.FileName = "*.xls"
        Me.dlgDateiPfad.Filter = "Excel- files|*.xls"
        Me.dlgDateiPfad.InitialDirectory = "C:\Musterfirma\ZENLEVIK\"
        '
        'dlgDrucken
        '
        Me.dlgDrucken.UseEXDialog = True
        '
        'pnlGrafik
        '
        Me.pnlGrafik.BackColor = System.Drawing.Color.Transparent
        Me.pnlGrafik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGrafik.Location = New System.Drawing.Point(264, 99)
        Me.pnlGrafik.Name = "pnlGrafik"
        Me.pnlGrafik.Size = New System.Drawing.Size(1050, 690)
        Me.pnlGrafik.TabIndex = 76
        '
        'pnlBeschriftung
        '
        Me.pnlBeschriftung.BackColor = System.Drawing.Color.Transparent
        Me.pnlBeschriftung.Controls.Add(Me.lblBezeichnung)
        Me.pnlBeschriftung.Controls.Add(Me.grpLegende)
        Me.pnlBeschriftung.Controls.Add(Me.lblRG)
        Me.pnlBeschriftung.Controls.Add(Me.lblGradC)
        Me.pnlBeschriftung.Controls.Add(Me.txtMaxTemp)
        Me.pnlBeschriftung.Controls.Add(Me.lblErgebnis)
        Me.pnlBeschriftung.Controls.Add(Me.lblZeit)
        Me.pnlBeschriftung.Controls.Add(Me.lblFühlerNummer)
        Me.pnlBeschriftung.Controls.Add(Me.lblTage)
        Me.pnlBeschriftung.Controls.Add(Me.txtZeit)
        Me.pnlBeschriftung.Controls.Add(Me.txtTage)
        Me.pnlBeschriftung.Controls.Add(Me.lblErreicht)
        Me.pnlBeschriftung.Controls.Add(Me.lblMaxTemp)
        Me.pnlBeschriftung.Controls.Add(Me.txtBezeichnung)
        Me.pnlBeschriftung.Controls.Add(Me.lblAuftrNummer)
        Me.pnlBeschriftung.Controls.Add(Me.txtFühlerNummer)
        Me.pnlBeschriftung.Controls.Add(Me.txtAuftrNummer)
        Me.pnlBeschriftung.Controls.Add(Me.picUELogo)
        Me.pnlBeschriftung.Location = New System.Drawing.Point(12, 12)
        Me.pnlBeschriftung.Name = "pnlBeschriftung"
        Me.pnlBeschriftung.Size = New System.Drawing.Size(240, 690)
        Me.pnlBeschriftung.TabIndex = 0
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.AutoSize = True
        Me.lblBezeichnung.BackColor = System.Drawing.SystemColors.Control
        Me.lblBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblBezeichnung.Location = New System.Drawing.Point(76, 25)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.Size = New System.Drawing.Size(88, 16)
        Me.lblBezeichnung.TabIndex = 97
        Me.lblBezeichnung.Text = "Bezeichnung:"
        Me.lblBezeichnung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpLegende
        '
        Me.grpLegende.BackColor = System.Drawing.Color.Transparent
        Me.grpLegende.Controls.Add(Me.chkDekade)
        Me.grpLegende.Controls.Add(Me.chkRG)
        Me.grpLegende.Controls.Add(Me.chkLinien)
        Me.grpLegende.Location = New System.Drawing.Point(15, 459)
        Me.grpLegende.Name = "grpLegende"
        Me.grpLegende.Size = New System.Drawing.Size(210, 100)
        Me.grpLegende.TabIndex = 109
        Me.grpLegende.TabStop = False
        Me.grpLegende.Text = "Anzeigeoptionen"
        '
        'chkDekade
        '
        Me.chkDekade.AutoSize = True
        Me.chkDekade.BackColor = System.Drawing.SystemColors.Control
        Me.chkDekade.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDekade.Location = New System.Drawing.Point(12, 70)
        Me.chkDekade.Name = "chkDekade"
        Me.chkDekade.Size = New System.Drawing.Size(126, 17)
        Me.chkDekade.TabIndex = 74
        Me.chkDekade.Text = "Verlauf über 10 Tage"
        Me.chkDekade.UseVisualStyleBackColor = False
        '
        'chkRG
        '
        Me.chkRG.AutoSize = True
        Me.chkRG.BackColor = System.Drawing.SystemColors.Control
        Me.chkRG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRG.Location = New System.Drawing.Point(12, 47)
        Me.chkRG.Name = "chkRG"
        Me.chkRG.Size = New System.Drawing.Size(119, 17)
        Me.chkRG.TabIndex = 73
        Me.chkRG.Text = "Rottegrad anzeigen"
        Me.chkRG.UseVisualStyleBackColor = False
        '
        'chkLinien
        '
        Me.chkLinien.AutoSize = True
        Me.chkLinien.BackColor = System.Drawing.SystemColors.Control
        Me.chkLinien.Location = New System.Drawing.Point(12, 24)
        Me.chkLinien.Name = "chkLinien"
        Me.chkLinien.Size = New System.Drawing.Size(100, 17)
        Me.chkLinien.TabIndex = 72
        Me.chkLinien.Text = "Linien anzeigen"
        Me.chkLinien.UseVisualStyleBackColor = False
        '
        'lblRG
        '
        Me.lblRG.AutoSize = True
        Me.lblRG.BackColor = System.Drawing.SystemColors.Control
        Me.lblRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblRG.Location = New System.Drawing.Point(67, 404)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(106, 25)
        Me.lblRG.TabIndex = 106
        Me.lblRG.Text = "Rottegrad I"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGradC
        '
        Me.lblGradC.AutoSize = True
        Me.lblGradC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGradC.Location = New System.Drawing.Point(142, 233)
        Me.lblGradC.Name = "lblGradC"
        Me.lblGradC.Size = New System.Drawing.Size(23, 16)
        Me.lblGradC.TabIndex = 108
        Me.lblGradC.Text = "°C"
        '
        'txtMaxTemp
        '
        Me.txtMaxTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtMaxTemp.Location = New System.Drawing.Point(75, 230)
        Me.txtMaxTemp.Name = "txtMaxTemp"
        Me.txtMaxTemp.ReadOnly = True
        Me.txtMaxTemp.Size = New System.Drawing.Size(66, 22)
        Me.txtMaxTemp.TabIndex = 107
        Me.txtMaxTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblErgebnis
        '
        Me.lblErgebnis.AutoSize = True
        Me.lblErgebnis.BackColor = System.Drawing.SystemColors.Control
        Me.lblErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblErgebnis.Location = New System.Drawing.Point(88, 380)
        Me.lblErgebnis.Name = "lblErgebnis"
        Me.lblErgebnis.Size = New System.Drawing.Size(65, 16)
        Me.lblErgebnis.TabIndex = 105
        Me.lblErgebnis.Text = "Ergebnis:"
        Me.lblErgebnis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZeit
        '
        Me.lblZeit.BackColor = System.Drawing.SystemColors.Control
        Me.lblZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.lblZeit.Location = New System.Drawing.Point(111, 321)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.Size = New System.Drawing.Size(54, 13)
        Me.lblZeit.TabIndex = 104
        Me.lblZeit.Text = "hh : mm"
        Me.lblZeit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFühlerNummer
        '
        Me.lblFühlerNummer.AutoSize = True
        Me.lblFühlerNummer.BackColor = System.Drawing.SystemColors.Control
        Me.lblFühlerNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblFühlerNummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFühlerNummer.Location = New System.Drawing.Point(55, 133)
        Me.lblFühlerNummer.Name = "lblFühlerNummer"
        Me.lblFühlerNummer.Size = New System.Drawing.Size(130, 16)
        Me.lblFühlerNummer.TabIndex = 96
        Me.lblFühlerNummer.Text = "Messfühler Nummer:"
        Me.lblFühlerNummer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTage
        '
        Me.lblTage.BackColor = System.Drawing.SystemColors.Control
        Me.lblTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.lblTage.Location = New System.Drawing.Point(75, 321)
        Me.lblTage.Name = "lblTage"
        Me.lblTage.Size = New System.Drawing.Size(30, 13)
        Me.lblTage.TabIndex = 103
        Me.lblTage.Text = "Tagen"
        Me.lblTage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtZeit
        '
        Me.txtZeit.BackColor = System.Drawing.SystemColors.Window
        Me.txtZeit.Location = New System.Drawing.Point(111, 296)
        Me.txtZeit.Name = "txtZeit"
        Me.txtZeit.ReadOnly = True
        Me.txtZeit.Size = New System.Drawing.Size(54, 20)
        Me.txtZeit.TabIndex = 102
        Me.txtZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTage
        '
        Me.txtTage.BackColor = System.Drawing.SystemColors.Window
        Me.txtTage.Location = New System.Drawing.Point(75, 296)
        Me.txtTage.Name = "txtTage"
        Me.txtTage.ReadOnly = True
        Me.txtTage.Size = New System.Drawing.Size(30, 20)
        Me.txtTage.TabIndex = 101
        Me.txtTage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblErreicht
        '
        Me.lblErreicht.AutoSize = True
        Me.lblErreicht.BackColor = System.Drawing.SystemColors.Control
        Me.lblErreicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblErreicht.Location = New System.Drawing.Point(77, 274)
        Me.lblErreicht.Name = "lblErreicht"
        Me.lblErreicht.Size = New System.Drawing.Size(87, 16)
        Me.lblErreicht.TabIndex = 100
        Me.lblErreicht.Text = "erreicht nach:"
        Me.lblErreicht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMaxTemp
        '
        Me.lblMaxTemp.AutoSize = True
        Me.lblMaxTemp.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaxTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblMaxTemp.Location = New System.Drawing.Point(58, 208)
        Me.lblMaxTemp.Name = "lblMaxTemp"
        Me.lblMaxTemp.Size = New System.Drawing.Size(125, 16)
        Me.lblMaxTemp.TabIndex = 99
        Me.lblMaxTemp.Text = "Maximaltemperatur:"
        Me.lblMaxTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.BackColor = System.Drawing.SystemColors.Window
        Me.txtBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtBezeichnung.Location = New System.Drawing.Point(45, 46)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.ReadOnly = True
        Me.txtBezeichnung.Size = New System.Drawing.Size(150, 22)
        Me.txtBezeichnung.TabIndex = 93
        Me.txtBezeichnung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAuftrNummer
        '
        Me.lblAuftrNummer.AutoSize = True
        Me.lblAuftrNummer.BackColor = System.Drawing.SystemColors.Control
        Me.lblAuftrNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblAuftrNummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAuftrNummer.Location = New System.Drawing.Point(66, 79)
        Me.lblAuftrNummer.Name = "lblAuftrNummer"
        Me.lblAuftrNummer.Size = New System.Drawing.Size(108, 16)
        Me.lblAuftrNummer.TabIndex = 98
        Me.lblAuftrNummer.Text = "Auftragsnummer:"
        Me.lblAuftrNummer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFühlerNummer
        '
        Me.txtFühlerNummer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFühlerNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtFühlerNummer.Location = New System.Drawing.Point(45, 152)
        Me.txtFühlerNummer.Name = "txtFühlerNummer"
        Me.txtFühlerNummer.ReadOnly = True
        Me.txtFühlerNummer.Size = New System.Drawing.Size(150, 22)
        Me.txtFühlerNummer.TabIndex = 94
        Me.txtFühlerNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAuftrNummer
        '
        Me.txtAuftrNummer.BackColor = System.Drawing.SystemColors.Window
        Me.txtAuftrNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtAuftrNummer.Location = New System.Drawing.Point(45, 100)
        Me.txtAuftrNummer.Name = "txtAuftrNummer"
        Me.txtAuftrNummer.ReadOnly = True
        Me.txtAuftrNummer.Size = New System.Drawing.Size(150, 22)
        Me.txtAuftrNummer.TabIndex = 95
        Me.txtAuftrNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picUELogo
        '
        Me.picUELogo.BackColor = System.Drawing.Color.Transparent
        Me.picUELogo.Image = My.Resources.ZENLEVIK.UE_Logo_kl1
        Me.picUELogo.Location = New System.Drawing.Point(60, 585)
        Me.picUELogo.Name = "picUELogo"
        Me.picUELogo.Size = New System.Drawing.Size(120, 80)
        Me.picUELogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picUELogo.TabIndex = 92
        Me.picUELogo.TabStop = False
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.btnSpeichern)
        Me.pnlButtons.Controls.Add(Me.btnSchließen)
        Me.pnlButtons.Controls.Add(Me.btnDrucken)
        Me.pnlButtons.Location = New System.Drawing.Point(258, 779)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1050, 75)
        Me.pnlButtons.TabIndex = 0
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSpeichern.Location = New System.Drawing.Point(435, 24)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(180, 27)
        Me.btnSpeichern.TabIndex = 77
        Me.btnSpeichern.Text = "Diagramm speichern"
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'btnSchließen
        '
        Me.btnSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchließen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSchließen.Location = New System.Drawing.Point(660, 24)
        Me.btnSchließen.Name = "btnSchließen"
        Me.btnSchließen.Size = New System.Drawing.Size(180, 27)
        Me.btnSchließen.TabIndex = 76
        Me.btnSchließen.Text = "zurück zur Übersicht"
        Me.btnSchließen.UseVisualStyleBackColor = True
        '
        'btnDrucken
        '
        Me.btnDrucken.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnDrucken.Location = New System.Drawing.Point(210, 24)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(180, 27)
        Me.btnDrucken.TabIndex = 75
        Me.btnDrucken.Text = "Drucken"
        Me.btnDrucken.UseVisualStyleBackColor = True
        '
        'frmVerlauf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1192, 866)
        Me.ContextMenuStrip = Me.cmnu
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.pnlBeschriftung)
        Me.Controls.Add(Me.pnlGrafik)
        Me.Controls.Add(Me.lblDiagrammName)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmVerlauf"
        Me.Text = "Temperaturverlauf"
        Me.cmnu.ResumeLayout(False)
        Me.pnlBeschriftung.ResumeLayout(False)
        Me.pnlBeschriftung.PerformLayout()
        Me.grpLegende.ResumeLayout(False)
        Me.grpLegende.PerformLayout()
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dlgDateiPfad As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblDiagrammName As System.Windows.Forms.Label
    Friend WithEvents dlgDrucken As System.Windows.Forms.PrintDialog
    Friend WithEvents cmnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuSchließen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlGrafik As System.Windows.Forms.Panel
    Friend WithEvents cmnuPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlBeschriftung As System.Windows.Forms.Panel
    Friend WithEvents lblBezeichnung As System.Windows.Forms.Label
    Friend WithEvents grpLegende As System.Windows.Forms.GroupBox
    Friend WithEvents chkDekade As System.Windows.Forms.CheckBox
    Friend WithEvents chkRG As System.Windows.Forms.CheckBox
    Friend WithEvents chkLinien As System.Windows.Forms.CheckBox
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents lblGradC As System.Windows.Forms.Label
    Friend WithEvents txtMaxTemp As System.Windows.Forms.TextBox
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents lblFühlerNummer As System.Windows.Forms.Label
    Friend WithEvents lblTage As System.Windows.Forms.Label
    Friend WithEvents txtZeit As System.Windows.Forms.TextBox
    Friend WithEvents txtTage As System.Windows.Forms.TextBox
    Friend WithEvents lblErreicht As System.Windows.Forms.Label
    Friend WithEvents lblMaxTemp As System.Windows.Forms.Label
    Friend WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents lblAuftrNummer As System.Windows.Forms.Label
    Friend WithEvents txtFühlerNummer As System.Windows.Forms.TextBox
    Friend WithEvents txtAuftrNummer As System.Windows.Forms.TextBox
    Friend WithEvents picUELogo As System.Windows.Forms.PictureBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnSchließen As System.Windows.Forms.Button
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
End Class
