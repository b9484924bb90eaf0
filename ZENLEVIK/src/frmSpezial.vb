''' <summary>
''' Settings dialog that loads stored application settings into its controls on open and writes them
''' back to My.Settings. Values typed into the combo boxes are converted and saved only through the
''' save button. The two test check boxes save their own setting at once. geLaden and geÄndert let
''' the cancel button ask for confirmation only after the user has chosen something.
''' </summary>
Public Class frmSpezial

    Private Sub frmSpezial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Einstellungen lesen
        Me.cboDatenHolen.Text = My.Settings.LeseIntervall
        Me.cboTempDifferenz.Text = My.Settings.TempDifferenz
        Me.chkRG1Abbruch.Checked = My.Settings.RG1Abbruch
        Me.chkTestGerät.Checked = My.Settings.TestGerät
        Me.chkTestMitSpeichern.Checked = My.Settings.TestMitSpeichern
        Me.cboAutoUpdate.Text = My.Settings.UpdateIntervall
        If Me.cboAutoUpdate.Text = "0" Then
            Me.cboAutoUpdate.Text = "nie"
        End If
        ' The "d" format shows only the short date of the last update attempt, in the current
        ' culture.
        Me.txtLetztesUpdate.Text = Format(My.Settings.letzterUpdateVersuch, "d")
        Me.cboDatenSpeichern.Text = My.Settings.SpeicherIntervall
        Me.txtPfadUserConfig.Text = My.Settings.UserConfig

        ' Voreinstellung wird geladen:
        geLaden = True

    End Sub

    ''' <summary>
    ''' Stays False until Load has filled the controls; the change handlers ignore events while it
    ''' is False.
    ''' </summary>
    Dim geLaden As Boolean = False
    ''' <summary>
    ''' Checked by the cancel button to decide whether closing needs a confirmation.
    ''' </summary>
    Dim geÄndert As Boolean = False

    Private Sub btnAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles btnAbbrechen.Click
        If Not geÄndert Then
            Me.Close()
            Exit Sub
        End If
        If MessageBox.Show("Änderungen werden nicht gespeichert! Wirklich Abbrechen?", "Achtung Abbruch!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

    Private Sub btnSpeichern_Click(sender As System.Object, e As System.EventArgs) Handles btnSpeichern.Click
        ' The combo boxes accept typed text, so each value must convert to its setting's type.
        ' A text that does not convert is reported, the settings are read back as saved and the
        ' form stays open.
        Try
            ' Conversions follow the setting types, so "5" becomes a Short, "0,5" becomes a
            ' Decimal under a German culture, and "abc" throws into the Catch.
            My.Settings.LeseIntervall = CShort(Me.cboDatenHolen.Text)
            My.Settings.TempDifferenz = CDec(Me.cboTempDifferenz.Text)
            My.Settings.RG1Abbruch = Me.chkRG1Abbruch.Checked
            My.Settings.SpeicherIntervall = CInt(Me.cboDatenSpeichern.Text)
            ' Reverses the mapping made in Load: "nie" stores 0, and any other text such as "7" is
            ' converted with CInt.
            If Me.cboAutoUpdate.Text = "nie" Then
                My.Settings.UpdateIntervall = 0
            End If
            If Not Me.cboAutoUpdate.Text = "nie" Then
                My.Settings.UpdateIntervall = CInt(Me.cboAutoUpdate.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Falsche Eingabe! Bitte geben Sie nur Zahlen ein.", "Achtung Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Reload drops the values this Try block already assigned, so a partly valid input
            ' leaves nothing half written.
            My.Settings.Reload()
            Exit Sub
        End Try

        My.Settings.Save()
        Me.Close()

    End Sub


    Private Sub cboTempDifferenz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTempDifferenz.SelectedIndexChanged, cboAutoUpdate.SelectedIndexChanged, cboDatenHolen.SelectedIndexChanged, cboDatenSpeichern.SelectedIndexChanged
        If Not geLaden Then
            Exit Sub
        End If
        ' sender is late-bound. A text typed without choosing a list entry leaves SelectedIndex at
        ' -1, so only a choice from the list counts as a change.
        If sender.SelectedIndex >= 0 Then
            geÄndert = True
        End If
    End Sub

    Private Sub chkRG1Abbruch_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkRG1Abbruch.CheckedChanged
        If Not geLaden Then
            Exit Sub
        End If
        geÄndert = True
    End Sub

    Private Sub btnVersHistory_Click(sender As System.Object, e As System.EventArgs) Handles btnVersHistory.Click
        frmVersionsHistory.Show()
    End Sub

    ''' <summary>
    ''' This handler has no geLaden check and calls Save directly. It therefore also runs for the
    ''' assignment in Load whenever that changes the check state.
    ''' </summary>
    Private Sub chkTestGerät_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTestGerät.CheckedChanged
        Me.chkTestMitSpeichern.Enabled = Me.chkTestGerät.Checked
        Me.Label8.Enabled = Me.chkTestGerät.Checked
        Me.cboDatenSpeichern.Enabled = Me.chkTestGerät.Checked
        Me.Label9.Enabled = Me.chkTestGerät.Checked
        If Not sender.checked Then
            ' When testing is turned off, the save interval falls back to 30 in both the combo box
            ' and the stored setting.
            cboDatenSpeichern.Text = 30
        End If
        If Not sender.checked Then
            My.Settings.SpeicherIntervall = 30
        End If
        My.Settings.TestGerät = chkTestGerät.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkTestMitSpeichern_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTestMitSpeichern.CheckedChanged
        Me.cboDatenSpeichern.Enabled = Me.chkTestMitSpeichern.Checked
        Me.Label8.Enabled = Me.chkTestMitSpeichern.Checked
        Me.cboDatenSpeichern.Enabled = Me.chkTestMitSpeichern.Checked
        Me.Label9.Enabled = Me.chkTestMitSpeichern.Checked
        If Not sender.checked Then
            cboDatenSpeichern.Text = 30
        End If
        If Not sender.checked Then
            My.Settings.SpeicherIntervall = 30
        End If
        My.Settings.TestMitSpeichern = chkTestMitSpeichern.Checked
        My.Settings.Save()
    End Sub

    Private Sub btnÖffnePfad_Click(sender As System.Object, e As System.EventArgs) Handles btnÖffnePfad.Click
        Dim processInfo As ProcessStartInfo = New ProcessStartInfo
        ' The "/n,/e," switches make Explorer open a new window, and the quotes keep a path
        ' containing spaces as one argument.
        processInfo.Arguments = "/n,/e,""" & My.Settings.UserConfig & """"
        processInfo.FileName = "explorer.exe"
        Process.Start(processInfo)
    End Sub

End Class
