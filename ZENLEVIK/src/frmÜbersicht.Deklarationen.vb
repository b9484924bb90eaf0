<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmÜbersicht
#Region "Formular- und Steuerelement-Deklarationen"

    Private components As System.ComponentModel.IContainer

#Region "Kanalübersicht"

#Region "Kanal-Panel und Elemente"

    ''' <summary>
    ''' Each channel's controls carry the channel number as a suffix, because the overview code
    ''' finds them by string, as in pnlGesamt.Controls("pnlKanal" &amp; n).Controls("txtMaxTemp"
    ''' &amp; n); renaming one makes that lookup return Nothing and the chained access throw.
    ''' </summary>
    Friend WithEvents lblMaxGrad7 As System.Windows.Forms.Label
    Friend WithEvents lblBezeichnung7 As System.Windows.Forms.Label
    Friend WithEvents txtBezeichnung7 As System.Windows.Forms.TextBox
    Friend WithEvents btnStart7 As System.Windows.Forms.Button
    Friend WithEvents lblRestHMin7 As System.Windows.Forms.Label
    Friend WithEvents lblRestTage7 As System.Windows.Forms.Label
    Friend WithEvents txtRestHMin7 As System.Windows.Forms.TextBox
    Friend WithEvents lblRestZeit7 As System.Windows.Forms.Label
    Friend WithEvents txtRestTage7 As System.Windows.Forms.TextBox
    Friend WithEvents lblvorrRG7 As System.Windows.Forms.Label
    Friend WithEvents txtvorrRG7 As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxTemp7 As System.Windows.Forms.Label
    Friend WithEvents txtMaxTemp7 As System.Windows.Forms.TextBox
    Friend WithEvents lblKanal7 As System.Windows.Forms.Label
    Friend WithEvents lblAktTemp7 As System.Windows.Forms.Label
    Friend WithEvents txtAktTemp7 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Load attaches KanalDoppelClick to this panel and to each child whose name starts with
    ''' neither "btn" nor "lblAlarm", so btnStart1 and lblAlarm1 ignore double-clicks.
    ''' </summary>
    Friend WithEvents pnlKanal1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Messwerte shows this label for an implausible reading, abSchluss restyles it as a yellow
    ''' bordered box, and beendeMessreihe returns it to red on light yellow, hidden.
    ''' </summary>
    Friend WithEvents lblAlarm1 As System.Windows.Forms.Label
    Friend WithEvents lblBezeichnung1 As System.Windows.Forms.Label
    Friend WithEvents txtBezeichnung1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAktGrad1 As System.Windows.Forms.Label
    Friend WithEvents lblMaxGrad1 As System.Windows.Forms.Label
    Friend WithEvents btnStart1 As System.Windows.Forms.Button
    Friend WithEvents lblRestHMin1 As System.Windows.Forms.Label
    Friend WithEvents lblRestTage1 As System.Windows.Forms.Label
    Friend WithEvents txtRestHMin1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRestZeit1 As System.Windows.Forms.Label
    Friend WithEvents txtRestTage1 As System.Windows.Forms.TextBox
    Friend WithEvents lblvorrRG1 As System.Windows.Forms.Label
    Friend WithEvents txtvorrRG1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxTemp1 As System.Windows.Forms.Label
    Friend WithEvents txtMaxTemp1 As System.Windows.Forms.TextBox
    Friend WithEvents lblKanal1 As System.Windows.Forms.Label
    Friend WithEvents lblAktTemp1 As System.Windows.Forms.Label
    Friend WithEvents txtAktTemp1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Centred like pnlGesamt and, on forms taller than 600 px, placed 396 px below it.
    ''' </summary>
    Friend WithEvents pnlStatus As Panel
    Friend WithEvents txtAktuell As TextBox
    ''' <summary>
    ''' Shows the time of the last save that wrote at least one channel.
    ''' </summary>
    Friend WithEvents txtZuletztGespeichert As TextBox
    Friend WithEvents txtUhrZeit As TextBox
    Friend WithEvents lblUhrzeit As Label
    Friend WithEvents lblZuletztGespeichert As Label
    Friend WithEvents lblHinweise As Label
#End Region
#End Region
#End Region

    Public geLesen As Boolean
    Public geSpeichert As Boolean
    ''' <summary>
    ''' Channel whose settings ZeichneProtokoll prints; beendeMessreihe and the channel-1 button set
    ''' it before starteProtokollDruck runs.
    ''' </summary>
    Private DruckID As Short
End Class
