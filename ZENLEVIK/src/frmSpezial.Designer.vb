<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpezial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpezial))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboTempDifferenz = New System.Windows.Forms.ComboBox()
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.chkRG1Abbruch = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboDatenHolen = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnVersHistory = New System.Windows.Forms.Button()
        Me.chkTestGerät = New System.Windows.Forms.CheckBox()
        Me.chkTestMitSpeichern = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboAutoUpdate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLetztesUpdate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboDatenSpeichern = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPfadUserConfig = New System.Windows.Forms.TextBox()
        Me.btnÖffnePfad = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(82, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Temperaturdifferenz zum Abbrechen der Messreihe:"
        '
        'cboTempDifferenz
        '
        Me.cboTempDifferenz.FormattingEnabled = True
        Me.cboTempDifferenz.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboTempDifferenz.Location = New System.Drawing.Point(423, 82)
        Me.cboTempDifferenz.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTempDifferenz.MaxDropDownItems = 12
        Me.cboTempDifferenz.Name = "cboTempDifferenz"
        Me.cboTempDifferenz.Size = New System.Drawing.Size(87, 24)
        Me.cboTempDifferenz.TabIndex = 1
        Me.cboTempDifferenz.Text = "3"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(113, 452)
        Me.btnSpeichern.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(150, 28)
        Me.btnSpeichern.TabIndex = 3
        Me.btnSpeichern.Text = "Speichern"
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.Location = New System.Drawing.Point(330, 452)
        Me.btnAbbrechen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(150, 28)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'chkRG1Abbruch
        '
        Me.chkRG1Abbruch.AutoSize = True
        Me.chkRG1Abbruch.Location = New System.Drawing.Point(117, 203)
        Me.chkRG1Abbruch.Name = "chkRG1Abbruch"
        Me.chkRG1Abbruch.Size = New System.Drawing.Size(359, 20)
        Me.chkRG1Abbruch.TabIndex = 5
        Me.chkRG1Abbruch.Text = "Abbruch Messwertaufnahme bei MaxTemp > 60°C (RG I)"
        Me.chkRG1Abbruch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(218, 50)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Messwertaktualisierung aller:"
        '
        'cboDatenHolen
        '
        Me.cboDatenHolen.FormattingEnabled = True
        Me.cboDatenHolen.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDatenHolen.Location = New System.Drawing.Point(423, 47)
        Me.cboDatenHolen.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDatenHolen.MaxDropDownItems = 12
        Me.cboDatenHolen.Name = "cboDatenHolen"
        Me.cboDatenHolen.Size = New System.Drawing.Size(87, 24)
        Me.cboDatenHolen.TabIndex = 0
        Me.cboDatenHolen.Text = "5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(518, 85)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "k"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(518, 50)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "min."
        '
        'btnVersHistory
        '
        Me.btnVersHistory.Enabled = False
        Me.btnVersHistory.Location = New System.Drawing.Point(221, 300)
        Me.btnVersHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVersHistory.Name = "btnVersHistory"
        Me.btnVersHistory.Size = New System.Drawing.Size(150, 28)
        Me.btnVersHistory.TabIndex = 2
        Me.btnVersHistory.Text = "Versionshistory"
        Me.btnVersHistory.UseVisualStyleBackColor = True
        '
        'chkTestGerät
        '
        Me.chkTestGerät.AutoSize = True
        Me.chkTestGerät.Location = New System.Drawing.Point(117, 236)
        Me.chkTestGerät.Name = "chkTestGerät"
        Me.chkTestGerät.Size = New System.Drawing.Size(243, 20)
        Me.chkTestGerät.TabIndex = 5
        Me.chkTestGerät.Text = "Nur Testgerät (Kein 10 Tageszyklus)"
        Me.chkTestGerät.UseVisualStyleBackColor = True
        '
        'chkTestMitSpeichern
        '
        Me.chkTestMitSpeichern.AutoSize = True
        Me.chkTestMitSpeichern.Enabled = False
        Me.chkTestMitSpeichern.Location = New System.Drawing.Point(145, 262)
        Me.chkTestMitSpeichern.Name = "chkTestMitSpeichern"
        Me.chkTestMitSpeichern.Size = New System.Drawing.Size(192, 20)
        Me.chkTestMitSpeichern.TabIndex = 5
        Me.chkTestMitSpeichern.Text = "Trotzdem Daten speichern?"
        Me.chkTestMitSpeichern.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(233, 117)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Suche nach Updates aller:"
        '
        'cboAutoUpdate
        '
        Me.cboAutoUpdate.FormattingEnabled = True
        Me.cboAutoUpdate.Items.AddRange(New Object() {"1", "3", "7", "14", "30", "60", "90", "nie"})
        Me.cboAutoUpdate.Location = New System.Drawing.Point(423, 114)
        Me.cboAutoUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAutoUpdate.MaxDropDownItems = 12
        Me.cboAutoUpdate.Name = "cboAutoUpdate"
        Me.cboAutoUpdate.Size = New System.Drawing.Size(87, 24)
        Me.cboAutoUpdate.TabIndex = 1
        Me.cboAutoUpdate.Text = "nie"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(518, 117)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Tage"
        '
        'txtLetztesUpdate
        '
        Me.txtLetztesUpdate.Location = New System.Drawing.Point(423, 145)
        Me.txtLetztesUpdate.Name = "txtLetztesUpdate"
        Me.txtLetztesUpdate.ReadOnly = True
        Me.txtLetztesUpdate.Size = New System.Drawing.Size(87, 22)
        Me.txtLetztesUpdate.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(301, 148)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "letztes Update:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(361, 263)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "aller:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(518, 263)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "min."
        '
        'cboDatenSpeichern
        '
        Me.cboDatenSpeichern.Enabled = False
        Me.cboDatenSpeichern.FormattingEnabled = True
        Me.cboDatenSpeichern.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDatenSpeichern.Location = New System.Drawing.Point(423, 260)
        Me.cboDatenSpeichern.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDatenSpeichern.MaxDropDownItems = 12
        Me.cboDatenSpeichern.Name = "cboDatenSpeichern"
        Me.cboDatenSpeichern.Size = New System.Drawing.Size(87, 24)
        Me.cboDatenSpeichern.TabIndex = 0
        Me.cboDatenSpeichern.Text = "5"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 348)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(302, 16)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Speicherpfad Benutzereinstellungen (user.config):"
        '
        'txtPfadUserConfig
        '
        Me.txtPfadUserConfig.Location = New System.Drawing.Point(12, 367)
        Me.txtPfadUserConfig.Name = "txtPfadUserConfig"
        Me.txtPfadUserConfig.Size = New System.Drawing.Size(568, 22)
        Me.txtPfadUserConfig.TabIndex = 44
        '
        'btnÖffnePfad
        '
        Me.btnÖffnePfad.Location = New System.Drawing.Point(221, 400)
        Me.btnÖffnePfad.Name = "btnÖffnePfad"
        Me.btnÖffnePfad.Size = New System.Drawing.Size(150, 28)
        Me.btnÖffnePfad.TabIndex = 45
        Me.btnÖffnePfad.Text = "Pfad öffnen"
        Me.btnÖffnePfad.UseVisualStyleBackColor = True
        '
        'frmSpezial
        '
        Me.AcceptButton = Me.btnSpeichern
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(592, 501)
        Me.Controls.Add(Me.btnÖffnePfad)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtPfadUserConfig)
        Me.Controls.Add(Me.txtLetztesUpdate)
        Me.Controls.Add(Me.chkTestMitSpeichern)
        Me.Controls.Add(Me.chkTestGerät)
        Me.Controls.Add(Me.chkRG1Abbruch)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnVersHistory)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.cboDatenSpeichern)
        Me.Controls.Add(Me.cboDatenHolen)
        Me.Controls.Add(Me.cboAutoUpdate)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboTempDifferenz)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSpezial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interne Einstellungen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTempDifferenz As System.Windows.Forms.ComboBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents chkRG1Abbruch As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDatenHolen As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnVersHistory As System.Windows.Forms.Button
    Friend WithEvents chkTestGerät As System.Windows.Forms.CheckBox
    Friend WithEvents chkTestMitSpeichern As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboAutoUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLetztesUpdate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboDatenSpeichern As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPfadUserConfig As System.Windows.Forms.TextBox
    Friend WithEvents btnÖffnePfad As System.Windows.Forms.Button
End Class
