<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNeu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNeu))
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.lblFrage = New System.Windows.Forms.Label()
        Me.cboKanalWahl = New System.Windows.Forms.ComboBox()
        Me.lblPrüfer = New System.Windows.Forms.Label()
        Me.txtPrüfer = New System.Windows.Forms.TextBox()
        Me.lblProbenahme = New System.Windows.Forms.Label()
        Me.lblProbenEingang = New System.Windows.Forms.Label()
        Me.dtpProbeNahme = New System.Windows.Forms.DateTimePicker()
        Me.dtpProbenEingang = New System.Windows.Forms.DateTimePicker()
        Me.lblProbenBezeichnung = New System.Windows.Forms.Label()
        Me.txtProbenBezeichnung = New System.Windows.Forms.TextBox()
        Me.lblMaxZehnZ = New System.Windows.Forms.Label()
        Me.chkDatUnbekannt = New System.Windows.Forms.CheckBox()
        Me.lblMessFühler = New System.Windows.Forms.Label()
        Me.txtMessFühler = New System.Windows.Forms.TextBox()
        Me.lblAuftrNummer = New System.Windows.Forms.Label()
        Me.txtAuftrNummer = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnStart, "btnStart")
        Me.btnStart.Name = "btnStart"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnAbbrechen, "btnAbbrechen")
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'lblFrage
        '
        resources.ApplyResources(Me.lblFrage, "lblFrage")
        Me.lblFrage.Name = "lblFrage"
        '
        'cboKanalWahl
        '
        Me.cboKanalWahl.FormattingEnabled = True
        resources.ApplyResources(Me.cboKanalWahl, "cboKanalWahl")
        Me.cboKanalWahl.Name = "cboKanalWahl"
        '
        'lblPrüfer
        '
        resources.ApplyResources(Me.lblPrüfer, "lblPrüfer")
        Me.lblPrüfer.Name = "lblPrüfer"
        '
        'txtPrüfer
        '
        resources.ApplyResources(Me.txtPrüfer, "txtPrüfer")
        Me.txtPrüfer.Name = "txtPrüfer"
        '
        'lblProbenahme
        '
        resources.ApplyResources(Me.lblProbenahme, "lblProbenahme")
        Me.lblProbenahme.Name = "lblProbenahme"
        '
        'lblProbenEingang
        '
        resources.ApplyResources(Me.lblProbenEingang, "lblProbenEingang")
        Me.lblProbenEingang.Name = "lblProbenEingang"
        '
        'dtpProbeNahme
        '
        Me.dtpProbeNahme.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtpProbeNahme, "dtpProbeNahme")
        Me.dtpProbeNahme.Name = "dtpProbeNahme"
        Me.dtpProbeNahme.Value = New Date(2011, 1, 1, 0, 0, 0, 0)
        '
        'dtpProbenEingang
        '
        Me.dtpProbenEingang.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtpProbenEingang, "dtpProbenEingang")
        Me.dtpProbenEingang.Name = "dtpProbenEingang"
        Me.dtpProbenEingang.Value = New Date(2011, 1, 1, 0, 0, 0, 0)
        '
        'lblProbenBezeichnung
        '
        resources.ApplyResources(Me.lblProbenBezeichnung, "lblProbenBezeichnung")
        Me.lblProbenBezeichnung.Name = "lblProbenBezeichnung"
        '
        'txtProbenBezeichnung
        '
        resources.ApplyResources(Me.txtProbenBezeichnung, "txtProbenBezeichnung")
        Me.txtProbenBezeichnung.Name = "txtProbenBezeichnung"
        '
        'lblMaxZehnZ
        '
        resources.ApplyResources(Me.lblMaxZehnZ, "lblMaxZehnZ")
        Me.lblMaxZehnZ.Name = "lblMaxZehnZ"
        '
        'chkDatUnbekannt
        '
        resources.ApplyResources(Me.chkDatUnbekannt, "chkDatUnbekannt")
        Me.chkDatUnbekannt.Name = "chkDatUnbekannt"
        Me.chkDatUnbekannt.UseVisualStyleBackColor = True
        '
        'lblMessFühler
        '
        resources.ApplyResources(Me.lblMessFühler, "lblMessFühler")
        Me.lblMessFühler.Name = "lblMessFühler"
        '
        'txtMessFühler
        '
        resources.ApplyResources(Me.txtMessFühler, "txtMessFühler")
        Me.txtMessFühler.Name = "txtMessFühler"
        '
        'lblAuftrNummer
        '
        resources.ApplyResources(Me.lblAuftrNummer, "lblAuftrNummer")
        Me.lblAuftrNummer.Name = "lblAuftrNummer"
        '
        'txtAuftrNummer
        '
        resources.ApplyResources(Me.txtAuftrNummer, "txtAuftrNummer")
        Me.txtAuftrNummer.Name = "txtAuftrNummer"
        '
        'frmNeu
        '
        Me.AcceptButton = Me.btnStart
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.Controls.Add(Me.chkDatUnbekannt)
        Me.Controls.Add(Me.dtpProbenEingang)
        Me.Controls.Add(Me.dtpProbeNahme)
        Me.Controls.Add(Me.lblProbenEingang)
        Me.Controls.Add(Me.txtMessFühler)
        Me.Controls.Add(Me.txtProbenBezeichnung)
        Me.Controls.Add(Me.txtAuftrNummer)
        Me.Controls.Add(Me.txtPrüfer)
        Me.Controls.Add(Me.lblMaxZehnZ)
        Me.Controls.Add(Me.lblMessFühler)
        Me.Controls.Add(Me.lblProbenBezeichnung)
        Me.Controls.Add(Me.lblAuftrNummer)
        Me.Controls.Add(Me.lblProbenahme)
        Me.Controls.Add(Me.lblPrüfer)
        Me.Controls.Add(Me.cboKanalWahl)
        Me.Controls.Add(Me.lblFrage)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnStart)
        Me.Name = "frmNeu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents lblFrage As System.Windows.Forms.Label
    Friend WithEvents cboKanalWahl As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrüfer As System.Windows.Forms.Label
    Friend WithEvents txtPrüfer As System.Windows.Forms.TextBox
    Friend WithEvents lblProbenahme As System.Windows.Forms.Label
    Friend WithEvents lblProbenEingang As System.Windows.Forms.Label
    Friend WithEvents dtpProbeNahme As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpProbenEingang As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblProbenBezeichnung As System.Windows.Forms.Label
    Friend WithEvents txtProbenBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxZehnZ As System.Windows.Forms.Label
    Friend WithEvents chkDatUnbekannt As System.Windows.Forms.CheckBox
    Friend WithEvents lblMessFühler As System.Windows.Forms.Label
    Friend WithEvents txtMessFühler As System.Windows.Forms.TextBox
    Friend WithEvents lblAuftrNummer As System.Windows.Forms.Label
    Friend WithEvents txtAuftrNummer As System.Windows.Forms.TextBox
End Class
