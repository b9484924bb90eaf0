<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkAbbruchBeiDeltaT = New System.Windows.Forms.CheckBox()
        Me.chkSystemStart = New System.Windows.Forms.CheckBox()
        Me.dlgSpeicherPfad = New System.Windows.Forms.FolderBrowserDialog()
        Me.SetupHilfe = New System.Windows.Forms.HelpProvider()
        Me.chkAusdruckAmEnde = New System.Windows.Forms.CheckBox()
        Me.cboGrafikFormat = New System.Windows.Forms.ComboBox()
        Me.cboDrucker = New System.Windows.Forms.ComboBox()
        Me.lblGrafikFormat = New System.Windows.Forms.Label()
        Me.lblDrucker = New System.Windows.Forms.Label()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.lblSchnittStelle = New System.Windows.Forms.Label()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.cboSpeicherIntervall = New System.Windows.Forms.ComboBox()
        Me.lblSpeicherIntervall = New System.Windows.Forms.Label()
        Me.lblSpeicherPfad = New System.Windows.Forms.Label()
        Me.txtSpeicherPfad = New System.Windows.Forms.TextBox()
        Me.btnPfadÄndern = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TopMostTimer = New System.Windows.Forms.Timer(Me.components)
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.lblLaborTemp = New System.Windows.Forms.Label()
        Me.numLaborTemp = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAutoInterface = New System.Windows.Forms.Button()
        Me.btnInternetTest = New System.Windows.Forms.Button()
        Me.lblTitel = New System.Windows.Forms.Label()
        Me.txtTitel = New System.Windows.Forms.TextBox()
        Me.chkEinzelInstanz = New System.Windows.Forms.CheckBox()
        CType(Me.numLaborTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkAbbruchBeiDeltaT
        '
        Me.chkAbbruchBeiDeltaT.AutoSize = True
        Me.chkAbbruchBeiDeltaT.Checked = True
        Me.chkAbbruchBeiDeltaT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAbbruchBeiDeltaT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAbbruchBeiDeltaT.Location = New System.Drawing.Point(45, 317)
        Me.chkAbbruchBeiDeltaT.Name = "chkAbbruchBeiDeltaT"
        Me.SetupHilfe.SetShowHelp(Me.chkAbbruchBeiDeltaT, True)
        Me.chkAbbruchBeiDeltaT.Size = New System.Drawing.Size(402, 20)
        Me.chkAbbruchBeiDeltaT.TabIndex = 42
        Me.chkAbbruchBeiDeltaT.Text = "Ende Messwertaufnahme bei einer Temperaturdifferenz von 5 K"
        Me.ToolTip1.SetToolTip(Me.chkAbbruchBeiDeltaT, "Wenn ausgewählt, wird die Anwendung RM 82 bei jeden Windows- Systemstart geladen." &
        "")
        Me.chkAbbruchBeiDeltaT.UseVisualStyleBackColor = True
        '
        'chkSystemStart
        '
        Me.chkSystemStart.AutoSize = True
        Me.chkSystemStart.Checked = True
        Me.chkSystemStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSystemStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkSystemStart.Location = New System.Drawing.Point(45, 362)
        Me.chkSystemStart.Name = "chkSystemStart"
        Me.SetupHilfe.SetShowHelp(Me.chkSystemStart, True)
        Me.chkSystemStart.Size = New System.Drawing.Size(328, 20)
        Me.chkSystemStart.TabIndex = 44
        Me.chkSystemStart.Text = "RM 82 bei Windows- Systemstart starten (Autostart)"
        Me.ToolTip1.SetToolTip(Me.chkSystemStart, "Wenn ausgewählt, wird die Anwendung RM 82 bei jeden Windows- Systemstart geladen." &
        "")
        Me.chkSystemStart.UseVisualStyleBackColor = True
        '
        'dlgSpeicherPfad
        '
        Me.dlgSpeicherPfad.SelectedPath = "C:\MelmeNia\ZENLEVIK\"
        '
        'chkAusdruckAmEnde
        '
        Me.chkAusdruckAmEnde.AutoSize = True
        Me.chkAusdruckAmEnde.Location = New System.Drawing.Point(45, 272)
        Me.chkAusdruckAmEnde.Name = "chkAusdruckAmEnde"
        Me.SetupHilfe.SetShowHelp(Me.chkAusdruckAmEnde, True)
        Me.chkAusdruckAmEnde.Size = New System.Drawing.Size(374, 20)
        Me.chkAusdruckAmEnde.TabIndex = 41
        Me.chkAusdruckAmEnde.Text = "Ausdruck der Messreihe am Ende der Messwertaufnahme."
        Me.chkAusdruckAmEnde.UseVisualStyleBackColor = True
        '
        'cboGrafikFormat
        '
        Me.cboGrafikFormat.FormattingEnabled = True
        Me.cboGrafikFormat.Items.AddRange(New Object() {"Bitmap (*.bmp)", "Enhanced Metafile Format (*.emf)", "Graphics Interchange Format (*.gif)", "Joint Photographic Experts Group (*.jpg)", "W3C Portable Network Graphics (*.png)", "Tagged Image File Format (*.tiff)", "Windows metafile (*.wmf)"})
        Me.cboGrafikFormat.Location = New System.Drawing.Point(217, 224)
        Me.cboGrafikFormat.Name = "cboGrafikFormat"
        Me.SetupHilfe.SetShowHelp(Me.cboGrafikFormat, True)
        Me.cboGrafikFormat.Size = New System.Drawing.Size(416, 24)
        Me.cboGrafikFormat.TabIndex = 40
        Me.cboGrafikFormat.Text = "Joint Photographic Experts Group (*.jpg)"
        '
        'cboDrucker
        '
        Me.cboDrucker.FormattingEnabled = True
        Me.cboDrucker.Location = New System.Drawing.Point(217, 178)
        Me.cboDrucker.Name = "cboDrucker"
        Me.SetupHilfe.SetShowHelp(Me.cboDrucker, True)
        Me.cboDrucker.Size = New System.Drawing.Size(416, 24)
        Me.cboDrucker.TabIndex = 39
        '
        'lblGrafikFormat
        '
        Me.lblGrafikFormat.Location = New System.Drawing.Point(39, 227)
        Me.lblGrafikFormat.Name = "lblGrafikFormat"
        Me.SetupHilfe.SetShowHelp(Me.lblGrafikFormat, True)
        Me.lblGrafikFormat.Size = New System.Drawing.Size(172, 16)
        Me.lblGrafikFormat.TabIndex = 48
        Me.lblGrafikFormat.Text = "Dateiformat für Grafiken:"
        '
        'lblDrucker
        '
        Me.lblDrucker.AutoSize = True
        Me.lblDrucker.Location = New System.Drawing.Point(39, 181)
        Me.lblDrucker.Name = "lblDrucker"
        Me.SetupHilfe.SetShowHelp(Me.lblDrucker, True)
        Me.lblDrucker.Size = New System.Drawing.Size(58, 16)
        Me.lblDrucker.TabIndex = 47
        Me.lblDrucker.Text = "Drucker:"
        '
        'cboComPort
        '
        Me.cboComPort.FormattingEnabled = True
        Me.cboComPort.Location = New System.Drawing.Point(217, 44)
        Me.cboComPort.Name = "cboComPort"
        Me.SetupHilfe.SetShowHelp(Me.cboComPort, True)
        Me.cboComPort.Size = New System.Drawing.Size(150, 24)
        Me.cboComPort.TabIndex = 34
        Me.cboComPort.Text = "Auswahl:"
        '
        'lblSchnittStelle
        '
        Me.lblSchnittStelle.AutoSize = True
        Me.lblSchnittStelle.Location = New System.Drawing.Point(39, 47)
        Me.lblSchnittStelle.Name = "lblSchnittStelle"
        Me.SetupHilfe.SetShowHelp(Me.lblSchnittStelle, True)
        Me.lblSchnittStelle.Size = New System.Drawing.Size(82, 16)
        Me.lblSchnittStelle.TabIndex = 50
        Me.lblSchnittStelle.Text = "Schnittstelle:"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.Location = New System.Drawing.Point(375, 611)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.SetupHilfe.SetShowHelp(Me.btnAbbrechen, True)
        Me.btnAbbrechen.Size = New System.Drawing.Size(180, 30)
        Me.btnAbbrechen.TabIndex = 46
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'btnSpeichern
        '
        Me.btnSpeichern.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSpeichern.Location = New System.Drawing.Point(118, 611)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.SetupHilfe.SetShowHelp(Me.btnSpeichern, True)
        Me.btnSpeichern.Size = New System.Drawing.Size(180, 30)
        Me.btnSpeichern.TabIndex = 45
        Me.btnSpeichern.Text = "Speichern"
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'cboSpeicherIntervall
        '
        Me.cboSpeicherIntervall.FormattingEnabled = True
        Me.cboSpeicherIntervall.Items.AddRange(New Object() {"30", "60", "120"})
        Me.cboSpeicherIntervall.Location = New System.Drawing.Point(217, 89)
        Me.cboSpeicherIntervall.Name = "cboSpeicherIntervall"
        Me.SetupHilfe.SetShowHelp(Me.cboSpeicherIntervall, True)
        Me.cboSpeicherIntervall.Size = New System.Drawing.Size(150, 24)
        Me.cboSpeicherIntervall.TabIndex = 36
        '
        'lblSpeicherIntervall
        '
        Me.lblSpeicherIntervall.AutoSize = True
        Me.lblSpeicherIntervall.Location = New System.Drawing.Point(39, 92)
        Me.lblSpeicherIntervall.Name = "lblSpeicherIntervall"
        Me.SetupHilfe.SetShowHelp(Me.lblSpeicherIntervall, True)
        Me.lblSpeicherIntervall.Size = New System.Drawing.Size(168, 16)
        Me.lblSpeicherIntervall.TabIndex = 49
        Me.lblSpeicherIntervall.Text = "Speicherintervall (Minuten):"
        '
        'lblSpeicherPfad
        '
        Me.lblSpeicherPfad.AutoSize = True
        Me.lblSpeicherPfad.Location = New System.Drawing.Point(39, 137)
        Me.lblSpeicherPfad.Name = "lblSpeicherPfad"
        Me.SetupHilfe.SetShowHelp(Me.lblSpeicherPfad, True)
        Me.lblSpeicherPfad.Size = New System.Drawing.Size(92, 16)
        Me.lblSpeicherPfad.TabIndex = 43
        Me.lblSpeicherPfad.Text = "Speicherpfad:"
        '
        'txtSpeicherPfad
        '
        Me.SetupHilfe.SetHelpKeyword(Me.txtSpeicherPfad, "Einstellungen")
        Me.txtSpeicherPfad.Location = New System.Drawing.Point(217, 134)
        Me.txtSpeicherPfad.Name = "txtSpeicherPfad"
        Me.SetupHilfe.SetShowHelp(Me.txtSpeicherPfad, False)
        Me.txtSpeicherPfad.Size = New System.Drawing.Size(306, 22)
        Me.txtSpeicherPfad.TabIndex = 37
        '
        'btnPfadÄndern
        '
        Me.btnPfadÄndern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPfadÄndern.Location = New System.Drawing.Point(543, 131)
        Me.btnPfadÄndern.Name = "btnPfadÄndern"
        Me.SetupHilfe.SetShowHelp(Me.btnPfadÄndern, True)
        Me.btnPfadÄndern.Size = New System.Drawing.Size(90, 27)
        Me.btnPfadÄndern.TabIndex = 38
        Me.btnPfadÄndern.Text = "ändern ..."
        Me.btnPfadÄndern.UseVisualStyleBackColor = True
        '
        'TopMostTimer
        '
        Me.TopMostTimer.Interval = 1000
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.AutoSize = True
        Me.chkAutoUpdate.Enabled = False
        Me.chkAutoUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAutoUpdate.Location = New System.Drawing.Point(45, 497)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(221, 20)
        Me.chkAutoUpdate.TabIndex = 44
        Me.chkAutoUpdate.Text = "Updates automatisch installieren"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'lblLaborTemp
        '
        Me.lblLaborTemp.AutoSize = True
        Me.lblLaborTemp.Location = New System.Drawing.Point(42, 542)
        Me.lblLaborTemp.Name = "lblLaborTemp"
        Me.lblLaborTemp.Size = New System.Drawing.Size(213, 16)
        Me.lblLaborTemp.TabIndex = 50
        Me.lblLaborTemp.Text = "Durchschnittliche Labortemperatur:"
        '
        'numLaborTemp
        '
        Me.numLaborTemp.Location = New System.Drawing.Point(352, 540)
        Me.numLaborTemp.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numLaborTemp.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLaborTemp.Name = "numLaborTemp"
        Me.numLaborTemp.Size = New System.Drawing.Size(60, 22)
        Me.numLaborTemp.TabIndex = 51
        Me.numLaborTemp.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(418, 542)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 16)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "°C"
        '
        'btnAutoInterface
        '
        Me.btnAutoInterface.Location = New System.Drawing.Point(373, 40)
        Me.btnAutoInterface.Name = "btnAutoInterface"
        Me.btnAutoInterface.Size = New System.Drawing.Size(260, 30)
        Me.btnAutoInterface.TabIndex = 52
        Me.btnAutoInterface.Text = "Schnittstelle automatisch einstellen"
        Me.btnAutoInterface.UseVisualStyleBackColor = True
        '
        'btnInternetTest
        '
        Me.btnInternetTest.Enabled = False
        Me.btnInternetTest.Location = New System.Drawing.Point(373, 491)
        Me.btnInternetTest.Name = "btnInternetTest"
        Me.btnInternetTest.Size = New System.Drawing.Size(260, 30)
        Me.btnInternetTest.TabIndex = 52
        Me.btnInternetTest.Text = "Teste Internetverbindung"
        Me.btnInternetTest.UseVisualStyleBackColor = True
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.Location = New System.Drawing.Point(42, 452)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(108, 16)
        Me.lblTitel.TabIndex = 47
        Me.lblTitel.Text = "Anwendungstitel:"
        '
        'txtTitel
        '
        Me.txtTitel.Location = New System.Drawing.Point(217, 449)
        Me.txtTitel.Name = "txtTitel"
        Me.txtTitel.Size = New System.Drawing.Size(416, 22)
        Me.txtTitel.TabIndex = 37
        '
        'chkEinzelInstanz
        '
        Me.chkEinzelInstanz.AutoSize = True
        Me.chkEinzelInstanz.Location = New System.Drawing.Point(45, 407)
        Me.chkEinzelInstanz.Name = "chkEinzelInstanz"
        Me.chkEinzelInstanz.Size = New System.Drawing.Size(378, 20)
        Me.chkEinzelInstanz.TabIndex = 41
        Me.chkEinzelInstanz.Text = "Einzelinstanz (Änderung erfordert Neustart des Programms)"
        Me.chkEinzelInstanz.UseVisualStyleBackColor = True
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 681)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInternetTest)
        Me.Controls.Add(Me.btnAutoInterface)
        Me.Controls.Add(Me.numLaborTemp)
        Me.Controls.Add(Me.chkEinzelInstanz)
        Me.Controls.Add(Me.chkAusdruckAmEnde)
        Me.Controls.Add(Me.chkAbbruchBeiDeltaT)
        Me.Controls.Add(Me.chkAutoUpdate)
        Me.Controls.Add(Me.chkSystemStart)
        Me.Controls.Add(Me.cboGrafikFormat)
        Me.Controls.Add(Me.cboDrucker)
        Me.Controls.Add(Me.lblGrafikFormat)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.lblDrucker)
        Me.Controls.Add(Me.cboComPort)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLaborTemp)
        Me.Controls.Add(Me.lblSchnittStelle)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.cboSpeicherIntervall)
        Me.Controls.Add(Me.lblSpeicherIntervall)
        Me.Controls.Add(Me.lblSpeicherPfad)
        Me.Controls.Add(Me.txtTitel)
        Me.Controls.Add(Me.txtSpeicherPfad)
        Me.Controls.Add(Me.btnPfadÄndern)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        CType(Me.numLaborTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SetupHilfe As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dlgSpeicherPfad As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TopMostTimer As System.Windows.Forms.Timer
    Friend WithEvents chkAusdruckAmEnde As CheckBox
    Friend WithEvents chkAbbruchBeiDeltaT As CheckBox
    Friend WithEvents chkSystemStart As CheckBox
    Friend WithEvents cboGrafikFormat As ComboBox
    Friend WithEvents cboDrucker As ComboBox
    Friend WithEvents lblGrafikFormat As Label
    Friend WithEvents lblDrucker As Label
    Friend WithEvents cboComPort As ComboBox
    Friend WithEvents lblSchnittStelle As Label
    Friend WithEvents btnAbbrechen As Button
    Friend WithEvents btnSpeichern As Button
    Friend WithEvents cboSpeicherIntervall As ComboBox
    Friend WithEvents lblSpeicherIntervall As Label
    Friend WithEvents lblSpeicherPfad As Label
    Friend WithEvents txtSpeicherPfad As TextBox
    Friend WithEvents btnPfadÄndern As Button
    Friend WithEvents chkAutoUpdate As CheckBox
    Friend WithEvents lblLaborTemp As Label
    Friend WithEvents numLaborTemp As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents btnAutoInterface As Button
    Friend WithEvents btnInternetTest As Button
    Friend WithEvents lblTitel As Label
    Friend WithEvents txtTitel As TextBox
    Friend WithEvents chkEinzelInstanz As CheckBox
End Class
