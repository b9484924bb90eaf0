<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHintergrund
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHintergrund))
        Me.mnuHaupt = New System.Windows.Forms.MenuStrip
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuÖffnen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExplorer = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSpeichern = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDrucken = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPDF = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBearbeiten = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSprache = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeutsch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEnglisch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFranzösisch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpanisch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItalienisch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChinesisch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInhalt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSuchen = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuHaupt = New System.Windows.Forms.ToolStrip
        Me.tsmnuNeu = New System.Windows.Forms.ToolStripButton
        Me.tsmnuÖffnen = New System.Windows.Forms.ToolStripButton
        Me.tsmExplorer = New System.Windows.Forms.ToolStripButton
        Me.tsmSpeichern = New System.Windows.Forms.ToolStripButton
        Me.tsmDrucken = New System.Windows.Forms.ToolStripButton
        Me.tsmPDF = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmKopieren = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmOptionen = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmDe = New System.Windows.Forms.ToolStripButton
        Me.tsmEn = New System.Windows.Forms.ToolStripButton
        Me.tsmFr = New System.Windows.Forms.ToolStripButton
        Me.tsmEs = New System.Windows.Forms.ToolStripButton
        Me.tsmIt = New System.Windows.Forms.ToolStripButton
        Me.tsmCn = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmHilfe = New System.Windows.Forms.ToolStripButton
        Me.tsmSepUpdateVerfügbar = New System.Windows.Forms.ToolStripSeparator
        Me.tsmUpdateVerfügbar = New System.Windows.Forms.ToolStripTextBox
        Me.tsmbtnPortProblem = New System.Windows.Forms.ToolStripButton
        Me.TopMostTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.dlgDiagrammÖffnen = New System.Windows.Forms.OpenFileDialog
        Me.dlgDateiPfad = New System.Windows.Forms.OpenFileDialog
        Me.meineHilfe = New System.Windows.Forms.HelpProvider
        Me.StartSpeicherTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NeuToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ÖffnenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.AusschneidenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.KopierenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EinfügenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.tsmnuDe = New System.Windows.Forms.ToolStripButton
        Me.tsmnuEn = New System.Windows.Forms.ToolStripButton
        Me.tsmnuFr = New System.Windows.Forms.ToolStripButton
        Me.tsmnuEs = New System.Windows.Forms.ToolStripButton
        Me.tsmnuIt = New System.Windows.Forms.ToolStripButton
        Me.tsmnuCn = New System.Windows.Forms.ToolStripButton
        Me.tsmnuHilfe = New System.Windows.Forms.ToolStripButton
        Me.mnuHaupt.SuspendLayout()
        Me.tsmnuHaupt.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuHaupt
        '
        Me.mnuHaupt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuBearbeiten, Me.mnuExtras, Me.mnuSprache, Me.mnuHilfe})
        resources.ApplyResources(Me.mnuHaupt, "mnuHaupt")
        Me.mnuHaupt.Name = "mnuHaupt"
        Me.meineHilfe.SetShowHelp(Me.mnuHaupt, CType(resources.GetObject("mnuHaupt.ShowHelp"), Boolean))
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuÖffnen, Me.mnuExplorer, Me.toolStripSeparator, Me.mnuSpeichern, Me.toolStripSeparator1, Me.mnuDrucken, Me.mnuPDF, Me.toolStripSeparator2, Me.mnuBeenden})
        Me.mnuDatei.MergeIndex = 1
        Me.mnuDatei.Name = "mnuDatei"
        resources.ApplyResources(Me.mnuDatei, "mnuDatei")
        '
        'mnuNeu
        '
        resources.ApplyResources(Me.mnuNeu, "mnuNeu")
        Me.mnuNeu.Name = "mnuNeu"
        '
        'mnuÖffnen
        '
        resources.ApplyResources(Me.mnuÖffnen, "mnuÖffnen")
        Me.mnuÖffnen.Name = "mnuÖffnen"
        '
        'mnuExplorer
        '
        Me.mnuExplorer.Image = My.Resources.Resources.explorer
        Me.mnuExplorer.Name = "mnuExplorer"
        resources.ApplyResources(Me.mnuExplorer, "mnuExplorer")
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
        '
        'mnuSpeichern
        '
        resources.ApplyResources(Me.mnuSpeichern, "mnuSpeichern")
        Me.mnuSpeichern.Name = "mnuSpeichern"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        resources.ApplyResources(Me.toolStripSeparator1, "toolStripSeparator1")
        '
        'mnuDrucken
        '
        resources.ApplyResources(Me.mnuDrucken, "mnuDrucken")
        Me.mnuDrucken.Name = "mnuDrucken"
        '
        'mnuPDF
        '
        resources.ApplyResources(Me.mnuPDF, "mnuPDF")
        Me.mnuPDF.Image = My.Resources.Resources.pdf_icon_1
        Me.mnuPDF.Name = "mnuPDF"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        resources.ApplyResources(Me.toolStripSeparator2, "toolStripSeparator2")
        '
        'mnuBeenden
        '
        Me.mnuBeenden.Name = "mnuBeenden"
        resources.ApplyResources(Me.mnuBeenden, "mnuBeenden")
        '
        'mnuBearbeiten
        '
        Me.mnuBearbeiten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKopieren})
        Me.mnuBearbeiten.MergeIndex = 2
        Me.mnuBearbeiten.Name = "mnuBearbeiten"
        resources.ApplyResources(Me.mnuBearbeiten, "mnuBearbeiten")
        '
        'mnuKopieren
        '
        resources.ApplyResources(Me.mnuKopieren, "mnuKopieren")
        Me.mnuKopieren.Name = "mnuKopieren"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptionen})
        Me.mnuExtras.MergeIndex = 3
        Me.mnuExtras.Name = "mnuExtras"
        resources.ApplyResources(Me.mnuExtras, "mnuExtras")
        '
        'mnuOptionen
        '
        Me.mnuOptionen.AutoToolTip = True
        Me.mnuOptionen.Image = My.Resources.Resources.gear
        Me.mnuOptionen.Name = "mnuOptionen"
        resources.ApplyResources(Me.mnuOptionen, "mnuOptionen")
        '
        'mnuSprache
        '
        Me.mnuSprache.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeutsch, Me.mnuEnglisch, Me.mnuFranzösisch, Me.mnuSpanisch, Me.mnuItalienisch, Me.mnuChinesisch})
        Me.mnuSprache.MergeIndex = 4
        Me.mnuSprache.Name = "mnuSprache"
        resources.ApplyResources(Me.mnuSprache, "mnuSprache")
        '
        'mnuDeutsch
        '
        Me.mnuDeutsch.Name = "mnuDeutsch"
        resources.ApplyResources(Me.mnuDeutsch, "mnuDeutsch")
        '
        'mnuEnglisch
        '
        Me.mnuEnglisch.Name = "mnuEnglisch"
        resources.ApplyResources(Me.mnuEnglisch, "mnuEnglisch")
        '
        'mnuFranzösisch
        '
        Me.mnuFranzösisch.Name = "mnuFranzösisch"
        resources.ApplyResources(Me.mnuFranzösisch, "mnuFranzösisch")
        '
        'mnuSpanisch
        '
        Me.mnuSpanisch.Name = "mnuSpanisch"
        resources.ApplyResources(Me.mnuSpanisch, "mnuSpanisch")
        '
        'mnuItalienisch
        '
        resources.ApplyResources(Me.mnuItalienisch, "mnuItalienisch")
        Me.mnuItalienisch.Name = "mnuItalienisch"
        '
        'mnuChinesisch
        '
        resources.ApplyResources(Me.mnuChinesisch, "mnuChinesisch")
        Me.mnuChinesisch.Name = "mnuChinesisch"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInhalt, Me.mnuIndex, Me.mnuSuchen, Me.toolStripSeparator5, Me.mnuUpdate, Me.ToolStripSeparator3, Me.mnuInfo})
        Me.mnuHilfe.MergeIndex = 6
        Me.mnuHilfe.Name = "mnuHilfe"
        resources.ApplyResources(Me.mnuHilfe, "mnuHilfe")
        '
        'mnuInhalt
        '
        Me.mnuInhalt.Name = "mnuInhalt"
        resources.ApplyResources(Me.mnuInhalt, "mnuInhalt")
        '
        'mnuIndex
        '
        Me.mnuIndex.Name = "mnuIndex"
        resources.ApplyResources(Me.mnuIndex, "mnuIndex")
        '
        'mnuSuchen
        '
        Me.mnuSuchen.Name = "mnuSuchen"
        resources.ApplyResources(Me.mnuSuchen, "mnuSuchen")
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        resources.ApplyResources(Me.toolStripSeparator5, "toolStripSeparator5")
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        resources.ApplyResources(Me.mnuUpdate, "mnuUpdate")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'mnuInfo
        '
        Me.mnuInfo.Name = "mnuInfo"
        resources.ApplyResources(Me.mnuInfo, "mnuInfo")
        '
        'tsmnuHaupt
        '
        Me.tsmnuHaupt.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsmnuHaupt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuNeu, Me.tsmnuÖffnen, Me.tsmExplorer, Me.tsmSpeichern, Me.tsmDrucken, Me.tsmPDF, Me.toolStripSeparator6, Me.tsmKopieren, Me.ToolStripSeparator4, Me.tsmOptionen, Me.toolStripSeparator7, Me.tsmDe, Me.tsmEn, Me.tsmFr, Me.tsmEs, Me.tsmIt, Me.tsmCn, Me.ToolStripSeparator8, Me.tsmHilfe, Me.tsmSepUpdateVerfügbar, Me.tsmUpdateVerfügbar, Me.tsmbtnPortProblem})
        resources.ApplyResources(Me.tsmnuHaupt, "tsmnuHaupt")
        Me.tsmnuHaupt.Name = "tsmnuHaupt"
        Me.meineHilfe.SetShowHelp(Me.tsmnuHaupt, CType(resources.GetObject("tsmnuHaupt.ShowHelp"), Boolean))
        '
        'tsmnuNeu
        '
        Me.tsmnuNeu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuNeu, "tsmnuNeu")
        Me.tsmnuNeu.Name = "tsmnuNeu"
        '
        'tsmnuÖffnen
        '
        Me.tsmnuÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuÖffnen, "tsmnuÖffnen")
        Me.tsmnuÖffnen.Name = "tsmnuÖffnen"
        '
        'tsmExplorer
        '
        Me.tsmExplorer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsmExplorer.Image = My.Resources.Resources.explorer
        resources.ApplyResources(Me.tsmExplorer, "tsmExplorer")
        Me.tsmExplorer.Name = "tsmExplorer"
        '
        'tsmSpeichern
        '
        Me.tsmSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmSpeichern, "tsmSpeichern")
        Me.tsmSpeichern.Name = "tsmSpeichern"
        '
        'tsmDrucken
        '
        Me.tsmDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmDrucken, "tsmDrucken")
        Me.tsmDrucken.Name = "tsmDrucken"
        '
        'tsmPDF
        '
        Me.tsmPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmPDF, "tsmPDF")
        Me.tsmPDF.Image = My.Resources.Resources.pdf_icon_1
        Me.tsmPDF.Name = "tsmPDF"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        resources.ApplyResources(Me.toolStripSeparator6, "toolStripSeparator6")
        '
        'tsmKopieren
        '
        Me.tsmKopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmKopieren, "tsmKopieren")
        Me.tsmKopieren.Name = "tsmKopieren"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'tsmOptionen
        '
        Me.tsmOptionen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmOptionen, "tsmOptionen")
        Me.tsmOptionen.Name = "tsmOptionen"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        resources.ApplyResources(Me.toolStripSeparator7, "toolStripSeparator7")
        '
        'tsmDe
        '
        Me.tsmDe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmDe, "tsmDe")
        Me.tsmDe.Name = "tsmDe"
        '
        'tsmEn
        '
        Me.tsmEn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmEn, "tsmEn")
        Me.tsmEn.Name = "tsmEn"
        '
        'tsmFr
        '
        Me.tsmFr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmFr, "tsmFr")
        Me.tsmFr.Name = "tsmFr"
        '
        'tsmEs
        '
        Me.tsmEs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmEs, "tsmEs")
        Me.tsmEs.Name = "tsmEs"
        '
        'tsmIt
        '
        Me.tsmIt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmIt, "tsmIt")
        Me.tsmIt.Name = "tsmIt"
        '
        'tsmCn
        '
        Me.tsmCn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmCn, "tsmCn")
        Me.tsmCn.Name = "tsmCn"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'tsmHilfe
        '
        Me.tsmHilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmHilfe, "tsmHilfe")
        Me.tsmHilfe.Name = "tsmHilfe"
        '
        'tsmSepUpdateVerfügbar
        '
        Me.tsmSepUpdateVerfügbar.Name = "tsmSepUpdateVerfügbar"
        resources.ApplyResources(Me.tsmSepUpdateVerfügbar, "tsmSepUpdateVerfügbar")
        '
        'tsmUpdateVerfügbar
        '
        resources.ApplyResources(Me.tsmUpdateVerfügbar, "tsmUpdateVerfügbar")
        Me.tsmUpdateVerfügbar.BackColor = System.Drawing.Color.Yellow
        Me.tsmUpdateVerfügbar.ForeColor = System.Drawing.Color.Red
        Me.tsmUpdateVerfügbar.Name = "tsmUpdateVerfügbar"
        '
        'tsmbtnPortProblem
        '
        Me.tsmbtnPortProblem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.tsmbtnPortProblem, "tsmbtnPortProblem")
        Me.tsmbtnPortProblem.ForeColor = System.Drawing.Color.Red
        Me.tsmbtnPortProblem.Name = "tsmbtnPortProblem"
        '
        'TopMostTimer
        '
        Me.TopMostTimer.Interval = 1000
        '
        'NotifyIcon1
        '
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'dlgDiagrammÖffnen
        '
        Me.dlgDiagrammÖffnen.FileName = "*.xls"
        resources.ApplyResources(Me.dlgDiagrammÖffnen, "dlgDiagrammÖffnen")
        Me.dlgDiagrammÖffnen.InitialDirectory = "C:\MelmeNia\ZENLEVIK\"
        '
        'dlgDateiPfad
        '
        Me.dlgDateiPfad.FileName = "*.xls"
        resources.ApplyResources(Me.dlgDateiPfad, "dlgDateiPfad")
        Me.dlgDateiPfad.InitialDirectory = "C:\MelmeNia\ZENLEVIK\"
        '
        'StartSpeicherTimer
        '
        Me.StartSpeicherTimer.Enabled = True
        Me.StartSpeicherTimer.Interval = 1000
        '
        'NeuToolStripButton
        '
        Me.NeuToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.NeuToolStripButton, "NeuToolStripButton")
        Me.NeuToolStripButton.Name = "NeuToolStripButton"
        '
        'ÖffnenToolStripButton
        '
        Me.ÖffnenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ÖffnenToolStripButton, "ÖffnenToolStripButton")
        Me.ÖffnenToolStripButton.Name = "ÖffnenToolStripButton"
        '
        'SpeichernToolStripButton
        '
        Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SpeichernToolStripButton, "SpeichernToolStripButton")
        Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.DruckenToolStripButton, "DruckenToolStripButton")
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        '
        'AusschneidenToolStripButton
        '
        Me.AusschneidenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.AusschneidenToolStripButton, "AusschneidenToolStripButton")
        Me.AusschneidenToolStripButton.Name = "AusschneidenToolStripButton"
        '
        'KopierenToolStripButton
        '
        Me.KopierenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.KopierenToolStripButton, "KopierenToolStripButton")
        Me.KopierenToolStripButton.Name = "KopierenToolStripButton"
        '
        'EinfügenToolStripButton
        '
        Me.EinfügenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.EinfügenToolStripButton, "EinfügenToolStripButton")
        Me.EinfügenToolStripButton.Name = "EinfügenToolStripButton"
        '
        'tsmnuDe
        '
        Me.tsmnuDe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuDe, "tsmnuDe")
        Me.tsmnuDe.Name = "tsmnuDe"
        '
        'tsmnuEn
        '
        Me.tsmnuEn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuEn, "tsmnuEn")
        Me.tsmnuEn.Name = "tsmnuEn"
        '
        'tsmnuFr
        '
        Me.tsmnuFr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuFr, "tsmnuFr")
        Me.tsmnuFr.Name = "tsmnuFr"
        '
        'tsmnuEs
        '
        Me.tsmnuEs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuEs, "tsmnuEs")
        Me.tsmnuEs.Name = "tsmnuEs"
        '
        'tsmnuIt
        '
        Me.tsmnuIt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuIt, "tsmnuIt")
        Me.tsmnuIt.Name = "tsmnuIt"
        '
        'tsmnuCn
        '
        Me.tsmnuCn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuCn, "tsmnuCn")
        Me.tsmnuCn.Name = "tsmnuCn"
        '
        'tsmnuHilfe
        '
        Me.tsmnuHilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsmnuHilfe, "tsmnuHilfe")
        Me.tsmnuHilfe.Name = "tsmnuHilfe"
        '
        'frmHintergrund
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tsmnuHaupt)
        Me.Controls.Add(Me.mnuHaupt)
        Me.meineHilfe.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuHaupt
        Me.Name = "frmHintergrund"
        Me.meineHilfe.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.mnuHaupt.ResumeLayout(False)
        Me.mnuHaupt.PerformLayout()
        Me.tsmnuHaupt.ResumeLayout(False)
        Me.tsmnuHaupt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuHaupt As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInhalt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSuchen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSprache As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeutsch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEnglisch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ÖffnenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SpeichernToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AusschneidenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents KopierenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EinfügenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuDe As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuEn As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuFr As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuEs As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuIt As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuHilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmnuCn As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuFranzösisch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpanisch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItalienisch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChinesisch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuHaupt As System.Windows.Forms.ToolStrip
    Friend WithEvents tsmnuNeu As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmSpeichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmKopieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmDe As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmEn As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmFr As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmEs As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmIt As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmCn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmHilfe As System.Windows.Forms.ToolStripButton
    Friend WithEvents TopMostTimer As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents dlgDiagrammÖffnen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tsmnuÖffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuExplorer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmExplorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents dlgDateiPfad As System.Windows.Forms.OpenFileDialog
    Friend WithEvents meineHilfe As System.Windows.Forms.HelpProvider
    Friend WithEvents StartSpeicherTimer As System.Windows.Forms.Timer
    Friend WithEvents mnuNeu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmSepUpdateVerfügbar As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmUpdateVerfügbar As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mnuPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmOptionen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmbtnPortProblem As System.Windows.Forms.ToolStripButton
End Class
