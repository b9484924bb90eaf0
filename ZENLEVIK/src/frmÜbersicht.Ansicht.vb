' Builds a full-screen overview of eight measurement channels. Load sizes and centres the channel
' and status panels, fills in stored maximum temperatures, attaches the double-click handler to
' the channel panels, and re-applies the finished state that settings record for each channel.
' Each activation re-centres the panels and refreshes channel names and tooltips through anSicht.
' Paint does nothing until Load sets geLaden, then shows the panels and draws a background grid
' and footer text. Pressing O hides the form and shows frmSetup. Closing clears the shared
' ÜSichtOffen flag that Load sets.
Partial Public Class frmÜbersicht
    Private Sub frmÜbersicht_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ÜSichtOffen = False
    End Sub

    ''' <summary>
    ''' Activated runs each time the form gains focus, including when it is shown again after being
    ''' hidden, so layout and labels are refreshed every time.
    ''' </summary>
    Private Sub frmÜbersicht_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
        Me.StartPosition = FormStartPosition.Manual

        anSicht()
        Me.Cursor = Cursors.Default
        picUELogo.Select()
    End Sub

    Private Sub frmÜbersicht_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Both cases of the letter are accepted; the AppStarting cursor stays until Activated sets
        ' it back to Default.
        If e.KeyChar = "O" Or e.KeyChar = "o" Then
            Me.Cursor = Cursors.AppStarting
            Me.Hide()
            frmSetup.Show()
        End If

    End Sub

    Private Sub frmÜbersicht_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Layout is suspended twice here and resumed twice below; the calls must stay paired or
        ' layout stays suspended.
        Me.SuspendLayout()
        Me.WindowState = FormWindowState.Maximized
        Me.Cursor = Cursors.AppStarting

        TextAnzeige()

        pnlGesamt.Visible = False

        Me.SuspendLayout()

        ' Measured values are loaded only when at least one channel is active.
        If My.Settings.AktiveKanäle > 0 Then Messwerte()

        picUELogo.Top = 12
        ' Centring example: width 1920 and panel width 1100 give Left = 960 - 550 = 410; below
        ' 1190 pixels wide, both panels are pinned 30 pixels from the left instead.
        pnlGesamt.Left = (Me.Width / 2) - (pnlGesamt.Width / 2)
        pnlStatus.Left = (Me.Width / 2) - (pnlStatus.Width / 2)
        lblÜberschrift.Left = pnlGesamt.Left
        If Me.Width < 1190 Then
            pnlGesamt.Left = 30
            pnlStatus.Left = 30
        End If


        ' For height 1080, pnlGesamt.Top = 540 - 225 = 315 and pnlStatus.Top = 711; at 600 or
        ' less, the designer positions stay.
        If Me.Height > 600 Then pnlGesamt.Top = Me.Height / 2 - (225)
        If Me.Height > 600 Then pnlStatus.Top = pnlGesamt.Top + 396


        tmrZeit.Start()

        ' Channels are numbered 1 to 8; a maximum is shown only when the channel has both a sample
        ' name and a stored value.
        For zähler As Short = 1 To 8
            If My.Settings.ProbenName(zähler) <> "" And My.Settings.MaxTemp(zähler) <> "" Then

                pnlGesamt.Controls("pnlKanal" & zähler).Controls("txtMaxTemp" & zähler).Text = My.Settings.MaxTemp(zähler)
            End If
            Application.DoEvents()
        Next

        ' Every panel inside pnlGesamt, and each of its children except those whose names start
        ' with btn or lblAlarm, gets KanalDoppelClick on double-click.
        For Each einControl As Control In pnlGesamt.Controls                 'Alle Controls im pnlGesamt 
            If TypeOf (einControl) Is Panel Then
                For Each KindControl As Control In einControl.Controls
                    If KindControl.Name.StartsWith("btn") Or KindControl.Name.StartsWith("lblAlarm") Then
                    Else
                        AddHandler KindControl.DoubleClick, AddressOf KanalDoppelClick
                    End If
                Next
                AddHandler einControl.DoubleClick, AddressOf KanalDoppelClick
            End If
        Next

        ' Until this is set, Paint returns at once, so the hidden panel and the grid stay undrawn
        ' while loading runs.
        geLaden = True

        Me.ResumeLayout(True)

        For zähler As Short = 1 To 8

            ' A stored flag of "1" replays abSchluss for that channel.
            If My.Settings.AbSchluss(zähler) = "1" Then
                abSchluss(zähler)
            End If

        Next

        txtZuletztGespeichert.Top = 29
        txtAktuell.Top = 29
        txtUhrZeit.Top = 29

        Me.Cursor = Cursors.Default

        If IO.File.Exists(meinPfad & "\update.txt") Then
            txtAktuell.Text = "Udate erfolgreich. Aktuelle Version: " & Veröffentlichungsversion()
            ' The marker file is deleted after the message is set, so the notice appears only
            ' once.
            IO.File.Delete(meinPfad & "\update.txt")
        End If

        ÜSichtOffen = True
        Me.ResumeLayout(True)
    End Sub


    Private Sub frmÜbersicht_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Static keeps one pen for all paints instead of creating one each time.
        Static LinienStift As New Pen(Color.Gainsboro, 1)           'Linienstift

        If geLaden = False Then Exit Sub
        pnlGesamt.Visible = True

        picUELogo.Left = pnlGesamt.Left + pnlGesamt.Width - picUELogo.Width

        Dim zähler As Integer = 5

        ' Vertical lines every 5 pixels, from x = 5 to just under the form width, extend past the
        ' top and bottom edges.
        While zähler < Me.Width
            e.Graphics.DrawLine(LinienStift, zähler, -10, zähler, Me.Height + 20)
            zähler = zähler + 5
        End While

        Dim UEFont As Font = CustomFont.GetInstance(40, FontStyle.Regular)
        Dim UEFormat As New StringFormat
        UEFormat.Alignment = StringAlignment.Near
        Dim UEString As String = "Musterfirma Messtechnik AG"
        ' The text sits 20 pixels from the left, with its bottom 35 pixels above the form's lower
        ' edge; the font and format are disposed after each paint.
        e.Graphics.DrawString(UEString, UEFont, Brushes.White, 20, Me.Height - e.Graphics.MeasureString(UEString, UEFont).Height - 35, UEFormat)
        UEFormat.Dispose()
        UEFont.Dispose()


    End Sub

    Private Sub anSicht()
        pnlGesamt.Left = (Me.Width / 2) - (pnlGesamt.Width / 2)
        pnlStatus.Left = (Me.Width / 2) - (pnlStatus.Width / 2)
        If Me.Width < 1190 Then
            pnlGesamt.Left = 30
            pnlStatus.Left = 30
        End If
        ' Unlike Load, this centres the heading on the form rather than aligning it with the
        ' panel.
        lblÜberschrift.Left = (Me.Width / 2) - (lblÜberschrift.Width / 2)

        For zähler As Short = 1 To 8
            ' Named channels get the start image, a yellow background and their name. The name
            ' box's tooltip shows SpeicherPfad\name.xls, and the other controls show the channel
            ' text. Unnamed channels get only a panel tooltip.
            If My.Settings.ProbenName(zähler) <> "" Then
                anZeige(zähler, My.Resources.ZENLEVIK.ÜSichtBTNStart)
                pnlGesamt.Controls("pnlKanal" & zähler).BackColor = Color.LightYellow
                pnlGesamt.Controls("pnlKanal" & zähler).Controls("txtBezeichnung" & zähler).Text = My.Settings.ProbenName(zähler)

                For Each ctr As Control In pnlGesamt.Controls("pnlKanal" & zähler).Controls
                    If ctr.Name <> "txtBezeichnung" & zähler Then
                        ToolTip1.SetToolTip(ctr, My.Resources.ZENLEVIK.ÜSichtLBLKanal & " " & zähler & My.Resources.ZENLEVIK.ÜSichtPNLKanalTTip)
                    Else
                        If My.Settings.ProbenName(zähler) <> "" Then ToolTip1.SetToolTip(ctr, My.Settings.SpeicherPfad & "\" & My.Settings.ProbenName(zähler) & ".xls")
                    End If
                Next

                ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & zähler), My.Resources.ZENLEVIK.ÜSichtLBLKanal & " " & zähler & My.Resources.ZENLEVIK.ÜSichtPNLKanalTTip)
            Else
                ToolTip1.SetToolTip(pnlGesamt.Controls("pnlKanal" & zähler), My.Resources.ZENLEVIK.ÜSichtLBLKanal & " " & zähler)
            End If

        Next

    End Sub


End Class
