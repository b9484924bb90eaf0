''' <summary>
''' Collects the sample details for a new measurement series on one of eight channels and hands the
''' chosen channel to frmÜbersicht to start it. Load lists only the channels whose stored sample
''' name is empty, pads the per-channel setting lists so they can be indexed by channel number, and
''' then sets the localized texts. The channel number lives in ID, which is parsed from the chosen
''' combo text. Start stays disabled until both a channel and a name are present. On start, the
''' fields are written into the settings at index ID and saved before the overview form is called.
''' </summary>
Public Class frmNeu
    Private ID As Byte = 0
    Private geladen As Boolean = False
    Private AnzZeichen As Short

    Private Sub frmNeu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ID = KanalZeiger
        lblFrage.Enabled = Not DirektStart
        cboKanalWahl.Enabled = Not DirektStart
        ' Only free channels are offered, so a channel that is already running cannot be picked
        ' again.
        For a As Byte = 1 To 8
            If My.Settings.ProbenName.Item(a) = "" Then cboKanalWahl.Items.Add(My.Resources.ZENLEVIK.NeuKanal & " " & a)
        Next
        ' Appends entries from the current count up to 8, so a list holding 5 entries grows to 9
        ' and indexes 1 to 8 exist for a later Item(ID).
        If My.Settings.ProbeNahme.Count < 8 Then
            For a As Byte = My.Settings.ProbeNahme.Count To 8
                My.Settings.ProbeNahme.Add("")
            Next
        End If
        If My.Settings.ProbenEingang.Count < 8 Then
            For a As Byte = My.Settings.ProbenEingang.Count To 8
                My.Settings.ProbenEingang.Add("")
            Next
        End If
        If My.Settings.MessFühlerNr.Count < 8 Then
            For a As Byte = My.Settings.MessFühlerNr.Count To 8
                My.Settings.MessFühlerNr.Add("")
            Next
        End If
        If My.Settings.AuftragsNummer.Count < 8 Then
            For a As Byte = My.Settings.AuftragsNummer.Count To 8
                My.Settings.AuftragsNummer.Add("")
            Next
        End If

        ' When a channel was handed in through KanalZeiger, it is preselected.
        If ID > 0 Then cboKanalWahl.Text = My.Resources.ZENLEVIK.NeuKanal & " " & ID
        ' Saves now so the padded lists persist even if the dialog is cancelled.
        My.Settings.Save()

        dtpProbeNahme.Value = Format(Today, "d")
        dtpProbenEingang.Value = Format(Today, "d")

        Call TextAnzeige()
        ' Set last, so that combo events raised while the form is loading are ignored.
        geladen = True
    End Sub

    Private Sub TextAnzeige()
        Me.Text = My.Resources.ZENLEVIK.NeuText
        lblFrage.Text = My.Resources.ZENLEVIK.NeuLBLFrage
        ' The prompt text only replaces the combo text when no channel was preselected, so a
        ' preselection set in Load survives.
        If ID < 1 Then cboKanalWahl.Text = My.Resources.ZENLEVIK.NeuCMBKanalWahl
        lblProbenBezeichnung.Text = My.Resources.ZENLEVIK.NeuLBLProbenBezeichnungText
        lblMaxZehnZ.Text = My.Resources.ZENLEVIK.NeuLBLMaxZehnZText1 & " 14 " & My.Resources.ZENLEVIK.NeuLBLMaxZehnZText2
        lblAuftrNummer.Text = My.Resources.ZENLEVIK.NeuLblAuftrNummer
        lblMessFühler.Text = My.Resources.ZENLEVIK.NeuLblMessFühler
        lblPrüfer.Text = My.Resources.ZENLEVIK.NeuLBLPrüferText
        lblMessFühler.Text = My.Resources.ZENLEVIK.NeuLblMessFühler
        lblProbenahme.Text = My.Resources.ZENLEVIK.NeuLBLProbeNahmeText
        chkDatUnbekannt.Text = My.Resources.ZENLEVIK.NeuChkDatUnbekannt
        lblProbenEingang.Text = My.Resources.ZENLEVIK.NeuLBLProbenEingangText
        btnStart.Text = My.Resources.ZENLEVIK.NeuBTNStart
        btnAbbrechen.Text = My.Resources.ZENLEVIK.NeuBTNAbbrechen

        ' Form verschiebt stucktext anpassungen nach links
        lblProbenBezeichnung.Left = 271 - lblProbenBezeichnung.Width
        lblMaxZehnZ.Left = 501 - lblMaxZehnZ.Width
        lblAuftrNummer.Left = 271 - lblAuftrNummer.Width
        lblMessFühler.Left = 271 - lblMessFühler.Width
        lblPrüfer.Left = 271 - lblPrüfer.Width
        lblProbenahme.Left = 271 - lblProbenahme.Width
        lblProbenEingang.Left = 271 - lblProbenEingang.Width
    End Sub

    Private Sub cboKanalWahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKanalWahl.SelectedIndexChanged
        If geladen = False Then Exit Sub ' aktion wirt ausgeführt wenn Form geladen ist
        If cboKanalWahl.SelectedIndex > -1 And txtProbenBezeichnung.Text.Count > 0 Then btnStart.Enabled = True
        ' Mid with start equal to the length returns only the last character, the channel digit,
        ' which is converted to Byte. For example, an item ending in " 5" gives ID 5. This works
        ' only for single-digit channels 1 to 8.
        ID = Mid(cboKanalWahl.Text, cboKanalWahl.Text.Count)
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If cboKanalWahl.SelectedIndex < 0 Then
            Exit Sub
        Else ' Pre Startscan nach Namen Scann
            If My.Settings.ZeigeStartHinweis = True Then
                ' Only OK continues; any other dialog result aborts the start.
                Dim antwort As Windows.Forms.DialogResult = frmNeuStartHinweis.ShowDialog
                Select Case antwort
                    Case Windows.Forms.DialogResult.OK
                    Case Else
                        Exit Sub
                End Select
            End If

            NeuerName = txtProbenBezeichnung.Text
            ' Only an empty name or a single space is rejected; other whitespace names pass.
            If NeuerName = "" Or NeuerName = " " Then
                MessageBox.Show("Der eingegebene Name ist ungültig! Bitte geben Sie einen gültigen Namen ein und starten Sie erneut.")
            Else
                My.Settings.AuftragsNummer.Item(ID) = txtAuftrNummer.Text
                My.Settings.MessFühlerNr.Item(ID) = txtMessFühler.Text
                My.Settings.VerantwPrüfer.Item(ID) = txtPrüfer.Text
                If chkDatUnbekannt.Checked = False Then
                    My.Settings.ProbeNahme.Item(ID) = dtpProbeNahme.Value
                Else
                    ' An empty string marks an unknown sampling date.
                    My.Settings.ProbeNahme.Item(ID) = ""
                End If
                My.Settings.ProbenEingang.Item(ID) = dtpProbenEingang.Value

                My.Settings.Save()
                ' The dialog closes before the overview is told. In direct-start mode only the
                ' display is updated and starteMessreihe is not called.
                Call Me.Close()
                If Not DirektStart Then Call frmÜbersicht.starteMessreihe(ID)
                Call frmÜbersicht.anZeige(ID, "Start")
            End If
        End If
    End Sub


    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Also wired to txtMessFühler, but it only ever inspects and trims txtProbenBezeichnung.
    ''' </summary>
    Private Sub txtProbenBezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProbenBezeichnung.TextChanged, txtMessFühler.TextChanged
        ' Truncates to 14 characters and puts the caret at the end. A name of 10 characters leaves
        ' AnzZeichen = 4 for the label.
        If txtProbenBezeichnung.Text.Count > 14 Then
            txtProbenBezeichnung.Text = txtProbenBezeichnung.Text.Remove(14)
            txtProbenBezeichnung.SelectionStart = 14
        End If
        AnzZeichen = 14 - txtProbenBezeichnung.Text.Count
        lblMaxZehnZ.Text = My.Resources.ZENLEVIK.NeuLBLMaxZehnZText1 & " " & AnzZeichen & " " & My.Resources.ZENLEVIK.NeuLBLMaxZehnZText2
        lblMaxZehnZ.Left = 501 - lblMaxZehnZ.Width
        ' Neu Starten nur wenn Kanal oder Messreihe ist
        If cboKanalWahl.SelectedIndex > -1 And txtProbenBezeichnung.Text.Count > 0 Then btnStart.Enabled = True

    End Sub

    Private Sub chkDatUnbekannt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDatUnbekannt.CheckedChanged
        ' Hiding the picker pairs with btnStart storing an empty date.
        dtpProbeNahme.Visible = Not chkDatUnbekannt.Checked
    End Sub
End Class
