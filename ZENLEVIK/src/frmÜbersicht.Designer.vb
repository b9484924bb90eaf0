Partial Class frmÜbersicht
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmÜbersicht))
        Me.tmrZeit = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picUELogo = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnProtokollKanal1 = New System.Windows.Forms.Button()
        Me.lblÜberschrift = New System.Windows.Forms.Label()
        Me.pnlKanal8 = New System.Windows.Forms.Panel()
        Me.lblAlarm8 = New System.Windows.Forms.Label()
        Me.lblAktGrad8 = New System.Windows.Forms.Label()
        Me.lblMaxGrad8 = New System.Windows.Forms.Label()
        Me.lblBezeichnung8 = New System.Windows.Forms.Label()
        Me.txtBezeichnung8 = New System.Windows.Forms.TextBox()
        Me.btnStart8 = New System.Windows.Forms.Button()
        Me.lblRestHMin8 = New System.Windows.Forms.Label()
        Me.lblRestTage8 = New System.Windows.Forms.Label()
        Me.txtRestHMin8 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit8 = New System.Windows.Forms.Label()
        Me.txtRestTage8 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG8 = New System.Windows.Forms.Label()
        Me.txtvorrRG8 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp8 = New System.Windows.Forms.Label()
        Me.txtMaxTemp8 = New System.Windows.Forms.TextBox()
        Me.lblKanal8 = New System.Windows.Forms.Label()
        Me.lblAktTemp8 = New System.Windows.Forms.Label()
        Me.txtAktTemp8 = New System.Windows.Forms.TextBox()
        Me.pnlKanal7 = New System.Windows.Forms.Panel()
        Me.lblAlarm7 = New System.Windows.Forms.Label()
        Me.lblAktGrad7 = New System.Windows.Forms.Label()
        Me.lblMaxGrad7 = New System.Windows.Forms.Label()
        Me.lblBezeichnung7 = New System.Windows.Forms.Label()
        Me.txtBezeichnung7 = New System.Windows.Forms.TextBox()
        Me.btnStart7 = New System.Windows.Forms.Button()
        Me.lblRestHMin7 = New System.Windows.Forms.Label()
        Me.lblRestTage7 = New System.Windows.Forms.Label()
        Me.txtRestHMin7 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit7 = New System.Windows.Forms.Label()
        Me.txtRestTage7 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG7 = New System.Windows.Forms.Label()
        Me.txtvorrRG7 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp7 = New System.Windows.Forms.Label()
        Me.txtMaxTemp7 = New System.Windows.Forms.TextBox()
        Me.lblKanal7 = New System.Windows.Forms.Label()
        Me.lblAktTemp7 = New System.Windows.Forms.Label()
        Me.txtAktTemp7 = New System.Windows.Forms.TextBox()
        Me.pnlKanal6 = New System.Windows.Forms.Panel()
        Me.lblAlarm6 = New System.Windows.Forms.Label()
        Me.lblAktGrad6 = New System.Windows.Forms.Label()
        Me.lblMaxGrad6 = New System.Windows.Forms.Label()
        Me.lblBezeichnung6 = New System.Windows.Forms.Label()
        Me.txtBezeichnung6 = New System.Windows.Forms.TextBox()
        Me.btnStart6 = New System.Windows.Forms.Button()
        Me.lblRestHMin6 = New System.Windows.Forms.Label()
        Me.lblRestTage6 = New System.Windows.Forms.Label()
        Me.txtRestHMin6 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit6 = New System.Windows.Forms.Label()
        Me.txtRestTage6 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG6 = New System.Windows.Forms.Label()
        Me.txtvorrRG6 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp6 = New System.Windows.Forms.Label()
        Me.txtMaxTemp6 = New System.Windows.Forms.TextBox()
        Me.lblKanal6 = New System.Windows.Forms.Label()
        Me.lblAktTemp6 = New System.Windows.Forms.Label()
        Me.txtAktTemp6 = New System.Windows.Forms.TextBox()
        Me.pnlKanal5 = New System.Windows.Forms.Panel()
        Me.lblAlarm5 = New System.Windows.Forms.Label()
        Me.lblAktGrad5 = New System.Windows.Forms.Label()
        Me.lblMaxGrad5 = New System.Windows.Forms.Label()
        Me.lblBezeichnung5 = New System.Windows.Forms.Label()
        Me.txtBezeichnung5 = New System.Windows.Forms.TextBox()
        Me.btnStart5 = New System.Windows.Forms.Button()
        Me.lblRestHMin5 = New System.Windows.Forms.Label()
        Me.lblRestTage5 = New System.Windows.Forms.Label()
        Me.txtRestHMin5 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit5 = New System.Windows.Forms.Label()
        Me.txtRestTage5 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG5 = New System.Windows.Forms.Label()
        Me.txtvorrRG5 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp5 = New System.Windows.Forms.Label()
        Me.txtMaxTemp5 = New System.Windows.Forms.TextBox()
        Me.lblKanal5 = New System.Windows.Forms.Label()
        Me.lblAktTemp5 = New System.Windows.Forms.Label()
        Me.txtAktTemp5 = New System.Windows.Forms.TextBox()
        Me.pnlKanal4 = New System.Windows.Forms.Panel()
        Me.lblAlarm4 = New System.Windows.Forms.Label()
        Me.lblAktGrad4 = New System.Windows.Forms.Label()
        Me.lblMaxGrad4 = New System.Windows.Forms.Label()
        Me.lblBezeichnung4 = New System.Windows.Forms.Label()
        Me.txtBezeichnung4 = New System.Windows.Forms.TextBox()
        Me.btnStart4 = New System.Windows.Forms.Button()
        Me.lblRestHMin4 = New System.Windows.Forms.Label()
        Me.lblRestTage4 = New System.Windows.Forms.Label()
        Me.txtRestHMin4 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit4 = New System.Windows.Forms.Label()
        Me.txtRestTage4 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG4 = New System.Windows.Forms.Label()
        Me.txtvorrRG4 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp4 = New System.Windows.Forms.Label()
        Me.txtMaxTemp4 = New System.Windows.Forms.TextBox()
        Me.lblKanal4 = New System.Windows.Forms.Label()
        Me.lblAktTemp4 = New System.Windows.Forms.Label()
        Me.txtAktTemp4 = New System.Windows.Forms.TextBox()
        Me.pnlKanal3 = New System.Windows.Forms.Panel()
        Me.lblAlarm3 = New System.Windows.Forms.Label()
        Me.lblMaxGrad3 = New System.Windows.Forms.Label()
        Me.lblAktGrad3 = New System.Windows.Forms.Label()
        Me.lblBezeichnung3 = New System.Windows.Forms.Label()
        Me.txtBezeichnung3 = New System.Windows.Forms.TextBox()
        Me.btnStart3 = New System.Windows.Forms.Button()
        Me.lblRestHMin3 = New System.Windows.Forms.Label()
        Me.lblRestTage3 = New System.Windows.Forms.Label()
        Me.txtRestHMin3 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit3 = New System.Windows.Forms.Label()
        Me.txtRestTage3 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG3 = New System.Windows.Forms.Label()
        Me.txtvorrRG3 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp3 = New System.Windows.Forms.Label()
        Me.txtMaxTemp3 = New System.Windows.Forms.TextBox()
        Me.lblKanal3 = New System.Windows.Forms.Label()
        Me.lblAktTemp3 = New System.Windows.Forms.Label()
        Me.txtAktTemp3 = New System.Windows.Forms.TextBox()
        Me.pnlKanal2 = New System.Windows.Forms.Panel()
        Me.lblAlarm2 = New System.Windows.Forms.Label()
        Me.lblAktGrad2 = New System.Windows.Forms.Label()
        Me.lblMaxGrad2 = New System.Windows.Forms.Label()
        Me.lblBezeichnung2 = New System.Windows.Forms.Label()
        Me.txtBezeichnung2 = New System.Windows.Forms.TextBox()
        Me.btnStart2 = New System.Windows.Forms.Button()
        Me.lblRestHMin2 = New System.Windows.Forms.Label()
        Me.lblRestTage2 = New System.Windows.Forms.Label()
        Me.txtRestHMin2 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit2 = New System.Windows.Forms.Label()
        Me.txtRestTage2 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG2 = New System.Windows.Forms.Label()
        Me.txtvorrRG2 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp2 = New System.Windows.Forms.Label()
        Me.txtMaxTemp2 = New System.Windows.Forms.TextBox()
        Me.lblKanal2 = New System.Windows.Forms.Label()
        Me.lblAktTemp2 = New System.Windows.Forms.Label()
        Me.txtAktTemp2 = New System.Windows.Forms.TextBox()
        Me.pnlKanal1 = New System.Windows.Forms.Panel()
        Me.lblAlarm1 = New System.Windows.Forms.Label()
        Me.lblBezeichnung1 = New System.Windows.Forms.Label()
        Me.txtBezeichnung1 = New System.Windows.Forms.TextBox()
        Me.lblAktGrad1 = New System.Windows.Forms.Label()
        Me.lblMaxGrad1 = New System.Windows.Forms.Label()
        Me.btnStart1 = New System.Windows.Forms.Button()
        Me.lblRestHMin1 = New System.Windows.Forms.Label()
        Me.lblRestTage1 = New System.Windows.Forms.Label()
        Me.txtRestHMin1 = New System.Windows.Forms.TextBox()
        Me.lblRestZeit1 = New System.Windows.Forms.Label()
        Me.txtRestTage1 = New System.Windows.Forms.TextBox()
        Me.lblvorrRG1 = New System.Windows.Forms.Label()
        Me.txtvorrRG1 = New System.Windows.Forms.TextBox()
        Me.lblMaxTemp1 = New System.Windows.Forms.Label()
        Me.txtMaxTemp1 = New System.Windows.Forms.TextBox()
        Me.lblKanal1 = New System.Windows.Forms.Label()
        Me.lblAktTemp1 = New System.Windows.Forms.Label()
        Me.txtAktTemp1 = New System.Windows.Forms.TextBox()
        Me.txtAktuell = New System.Windows.Forms.TextBox()
        Me.txtZuletztGespeichert = New System.Windows.Forms.TextBox()
        Me.txtUhrZeit = New System.Windows.Forms.TextBox()
        Me.lblUhrzeit = New System.Windows.Forms.Label()
        Me.lblZuletztGespeichert = New System.Windows.Forms.Label()
        Me.lblHinweise = New System.Windows.Forms.Label()
        Me.pnlGesamt = New System.Windows.Forms.Panel()
        Me.pnlStatus = New System.Windows.Forms.Panel()
        Me.tmrDatenProblem = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.ComPort = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrKanalStart = New System.Windows.Forms.Timer(Me.components)
        Me.dlgDrucken = New System.Windows.Forms.PrintDialog()
        Me.tmrPortError = New System.Windows.Forms.Timer(Me.components)
        Me.ÜbersichtHilfe = New System.Windows.Forms.HelpProvider()
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKanal8.SuspendLayout()
        Me.pnlKanal7.SuspendLayout()
        Me.pnlKanal6.SuspendLayout()
        Me.pnlKanal5.SuspendLayout()
        Me.pnlKanal4.SuspendLayout()
        Me.pnlKanal3.SuspendLayout()
        Me.pnlKanal2.SuspendLayout()
        Me.pnlKanal1.SuspendLayout()
        Me.pnlGesamt.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrZeit
        '
        Me.tmrZeit.Interval = 1000
        '
        'picUELogo
        '
        Me.picUELogo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.picUELogo, "picUELogo")
        Me.picUELogo.Image = Global.ZENLEVIK.My.Resources.Resources.UE_Logo_kl1
        Me.picUELogo.Name = "picUELogo"
        Me.ÜbersichtHilfe.SetShowHelp(Me.picUELogo, CType(resources.GetObject("picUELogo.ShowHelp"), Boolean))
        Me.picUELogo.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.Button1, CType(resources.GetObject("Button1.ShowHelp"), Boolean))
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnProtokollKanal1
        '
        resources.ApplyResources(Me.btnProtokollKanal1, "btnProtokollKanal1")
        Me.btnProtokollKanal1.Name = "btnProtokollKanal1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnProtokollKanal1, CType(resources.GetObject("btnProtokollKanal1.ShowHelp"), Boolean))
        Me.btnProtokollKanal1.UseVisualStyleBackColor = True
        '
        'lblÜberschrift
        '
        resources.ApplyResources(Me.lblÜberschrift, "lblÜberschrift")
        Me.lblÜberschrift.BackColor = System.Drawing.Color.Transparent
        Me.lblÜberschrift.Name = "lblÜberschrift"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblÜberschrift, CType(resources.GetObject("lblÜberschrift.ShowHelp"), Boolean))
        '
        'pnlKanal8
        '
        Me.pnlKanal8.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal8.Controls.Add(Me.lblAlarm8)
        Me.pnlKanal8.Controls.Add(Me.lblAktGrad8)
        Me.pnlKanal8.Controls.Add(Me.lblMaxGrad8)
        Me.pnlKanal8.Controls.Add(Me.lblBezeichnung8)
        Me.pnlKanal8.Controls.Add(Me.txtBezeichnung8)
        Me.pnlKanal8.Controls.Add(Me.btnStart8)
        Me.pnlKanal8.Controls.Add(Me.lblRestHMin8)
        Me.pnlKanal8.Controls.Add(Me.lblRestTage8)
        Me.pnlKanal8.Controls.Add(Me.txtRestHMin8)
        Me.pnlKanal8.Controls.Add(Me.lblRestZeit8)
        Me.pnlKanal8.Controls.Add(Me.txtRestTage8)
        Me.pnlKanal8.Controls.Add(Me.lblvorrRG8)
        Me.pnlKanal8.Controls.Add(Me.txtvorrRG8)
        Me.pnlKanal8.Controls.Add(Me.lblMaxTemp8)
        Me.pnlKanal8.Controls.Add(Me.txtMaxTemp8)
        Me.pnlKanal8.Controls.Add(Me.lblKanal8)
        Me.pnlKanal8.Controls.Add(Me.lblAktTemp8)
        Me.pnlKanal8.Controls.Add(Me.txtAktTemp8)
        resources.ApplyResources(Me.pnlKanal8, "pnlKanal8")
        Me.pnlKanal8.Name = "pnlKanal8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal8, CType(resources.GetObject("pnlKanal8.ShowHelp"), Boolean))
        '
        'lblAlarm8
        '
        Me.lblAlarm8.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm8, "lblAlarm8")
        Me.lblAlarm8.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm8.Name = "lblAlarm8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm8, CType(resources.GetObject("lblAlarm8.ShowHelp"), Boolean))
        '
        'lblAktGrad8
        '
        resources.ApplyResources(Me.lblAktGrad8, "lblAktGrad8")
        Me.lblAktGrad8.Name = "lblAktGrad8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad8, CType(resources.GetObject("lblAktGrad8.ShowHelp"), Boolean))
        '
        'lblMaxGrad8
        '
        resources.ApplyResources(Me.lblMaxGrad8, "lblMaxGrad8")
        Me.lblMaxGrad8.Name = "lblMaxGrad8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad8, CType(resources.GetObject("lblMaxGrad8.ShowHelp"), Boolean))
        '
        'lblBezeichnung8
        '
        resources.ApplyResources(Me.lblBezeichnung8, "lblBezeichnung8")
        Me.lblBezeichnung8.Name = "lblBezeichnung8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung8, CType(resources.GetObject("lblBezeichnung8.ShowHelp"), Boolean))
        '
        'txtBezeichnung8
        '
        Me.txtBezeichnung8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung8, "txtBezeichnung8")
        Me.txtBezeichnung8.Name = "txtBezeichnung8"
        Me.txtBezeichnung8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung8, CType(resources.GetObject("txtBezeichnung8.ShowHelp"), Boolean))
        '
        'btnStart8
        '
        resources.ApplyResources(Me.btnStart8, "btnStart8")
        Me.btnStart8.Name = "btnStart8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart8, CType(resources.GetObject("btnStart8.ShowHelp"), Boolean))
        Me.btnStart8.UseVisualStyleBackColor = True
        '
        'lblRestHMin8
        '
        resources.ApplyResources(Me.lblRestHMin8, "lblRestHMin8")
        Me.lblRestHMin8.Name = "lblRestHMin8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin8, CType(resources.GetObject("lblRestHMin8.ShowHelp"), Boolean))
        '
        'lblRestTage8
        '
        resources.ApplyResources(Me.lblRestTage8, "lblRestTage8")
        Me.lblRestTage8.Name = "lblRestTage8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage8, CType(resources.GetObject("lblRestTage8.ShowHelp"), Boolean))
        '
        'txtRestHMin8
        '
        Me.txtRestHMin8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin8, "txtRestHMin8")
        Me.txtRestHMin8.Name = "txtRestHMin8"
        Me.txtRestHMin8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin8, CType(resources.GetObject("txtRestHMin8.ShowHelp"), Boolean))
        '
        'lblRestZeit8
        '
        resources.ApplyResources(Me.lblRestZeit8, "lblRestZeit8")
        Me.lblRestZeit8.Name = "lblRestZeit8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit8, CType(resources.GetObject("lblRestZeit8.ShowHelp"), Boolean))
        '
        'txtRestTage8
        '
        Me.txtRestTage8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage8, "txtRestTage8")
        Me.txtRestTage8.Name = "txtRestTage8"
        Me.txtRestTage8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage8, CType(resources.GetObject("txtRestTage8.ShowHelp"), Boolean))
        '
        'lblvorrRG8
        '
        resources.ApplyResources(Me.lblvorrRG8, "lblvorrRG8")
        Me.lblvorrRG8.Name = "lblvorrRG8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG8, CType(resources.GetObject("lblvorrRG8.ShowHelp"), Boolean))
        '
        'txtvorrRG8
        '
        Me.txtvorrRG8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG8, "txtvorrRG8")
        Me.txtvorrRG8.Name = "txtvorrRG8"
        Me.txtvorrRG8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG8, CType(resources.GetObject("txtvorrRG8.ShowHelp"), Boolean))
        '
        'lblMaxTemp8
        '
        resources.ApplyResources(Me.lblMaxTemp8, "lblMaxTemp8")
        Me.lblMaxTemp8.Name = "lblMaxTemp8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp8, CType(resources.GetObject("lblMaxTemp8.ShowHelp"), Boolean))
        '
        'txtMaxTemp8
        '
        Me.txtMaxTemp8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp8, "txtMaxTemp8")
        Me.txtMaxTemp8.Name = "txtMaxTemp8"
        Me.txtMaxTemp8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp8, CType(resources.GetObject("txtMaxTemp8.ShowHelp"), Boolean))
        '
        'lblKanal8
        '
        resources.ApplyResources(Me.lblKanal8, "lblKanal8")
        Me.lblKanal8.Name = "lblKanal8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal8, CType(resources.GetObject("lblKanal8.ShowHelp"), Boolean))
        '
        'lblAktTemp8
        '
        resources.ApplyResources(Me.lblAktTemp8, "lblAktTemp8")
        Me.lblAktTemp8.Name = "lblAktTemp8"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp8, CType(resources.GetObject("lblAktTemp8.ShowHelp"), Boolean))
        '
        'txtAktTemp8
        '
        Me.txtAktTemp8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp8, "txtAktTemp8")
        Me.txtAktTemp8.Name = "txtAktTemp8"
        Me.txtAktTemp8.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp8, CType(resources.GetObject("txtAktTemp8.ShowHelp"), Boolean))
        '
        'pnlKanal7
        '
        Me.pnlKanal7.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal7.Controls.Add(Me.lblAlarm7)
        Me.pnlKanal7.Controls.Add(Me.lblAktGrad7)
        Me.pnlKanal7.Controls.Add(Me.lblMaxGrad7)
        Me.pnlKanal7.Controls.Add(Me.lblBezeichnung7)
        Me.pnlKanal7.Controls.Add(Me.txtBezeichnung7)
        Me.pnlKanal7.Controls.Add(Me.btnStart7)
        Me.pnlKanal7.Controls.Add(Me.lblRestHMin7)
        Me.pnlKanal7.Controls.Add(Me.lblRestTage7)
        Me.pnlKanal7.Controls.Add(Me.txtRestHMin7)
        Me.pnlKanal7.Controls.Add(Me.lblRestZeit7)
        Me.pnlKanal7.Controls.Add(Me.txtRestTage7)
        Me.pnlKanal7.Controls.Add(Me.lblvorrRG7)
        Me.pnlKanal7.Controls.Add(Me.txtvorrRG7)
        Me.pnlKanal7.Controls.Add(Me.lblMaxTemp7)
        Me.pnlKanal7.Controls.Add(Me.txtMaxTemp7)
        Me.pnlKanal7.Controls.Add(Me.lblKanal7)
        Me.pnlKanal7.Controls.Add(Me.lblAktTemp7)
        Me.pnlKanal7.Controls.Add(Me.txtAktTemp7)
        resources.ApplyResources(Me.pnlKanal7, "pnlKanal7")
        Me.pnlKanal7.Name = "pnlKanal7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal7, CType(resources.GetObject("pnlKanal7.ShowHelp"), Boolean))
        '
        'lblAlarm7
        '
        Me.lblAlarm7.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm7, "lblAlarm7")
        Me.lblAlarm7.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm7.Name = "lblAlarm7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm7, CType(resources.GetObject("lblAlarm7.ShowHelp"), Boolean))
        '
        'lblAktGrad7
        '
        resources.ApplyResources(Me.lblAktGrad7, "lblAktGrad7")
        Me.lblAktGrad7.Name = "lblAktGrad7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad7, CType(resources.GetObject("lblAktGrad7.ShowHelp"), Boolean))
        '
        'lblMaxGrad7
        '
        resources.ApplyResources(Me.lblMaxGrad7, "lblMaxGrad7")
        Me.lblMaxGrad7.Name = "lblMaxGrad7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad7, CType(resources.GetObject("lblMaxGrad7.ShowHelp"), Boolean))
        '
        'lblBezeichnung7
        '
        resources.ApplyResources(Me.lblBezeichnung7, "lblBezeichnung7")
        Me.lblBezeichnung7.Name = "lblBezeichnung7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung7, CType(resources.GetObject("lblBezeichnung7.ShowHelp"), Boolean))
        '
        'txtBezeichnung7
        '
        Me.txtBezeichnung7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung7, "txtBezeichnung7")
        Me.txtBezeichnung7.Name = "txtBezeichnung7"
        Me.txtBezeichnung7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung7, CType(resources.GetObject("txtBezeichnung7.ShowHelp"), Boolean))
        '
        'btnStart7
        '
        resources.ApplyResources(Me.btnStart7, "btnStart7")
        Me.btnStart7.Name = "btnStart7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart7, CType(resources.GetObject("btnStart7.ShowHelp"), Boolean))
        Me.btnStart7.UseVisualStyleBackColor = True
        '
        'lblRestHMin7
        '
        resources.ApplyResources(Me.lblRestHMin7, "lblRestHMin7")
        Me.lblRestHMin7.Name = "lblRestHMin7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin7, CType(resources.GetObject("lblRestHMin7.ShowHelp"), Boolean))
        '
        'lblRestTage7
        '
        resources.ApplyResources(Me.lblRestTage7, "lblRestTage7")
        Me.lblRestTage7.Name = "lblRestTage7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage7, CType(resources.GetObject("lblRestTage7.ShowHelp"), Boolean))
        '
        'txtRestHMin7
        '
        Me.txtRestHMin7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin7, "txtRestHMin7")
        Me.txtRestHMin7.Name = "txtRestHMin7"
        Me.txtRestHMin7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin7, CType(resources.GetObject("txtRestHMin7.ShowHelp"), Boolean))
        '
        'lblRestZeit7
        '
        resources.ApplyResources(Me.lblRestZeit7, "lblRestZeit7")
        Me.lblRestZeit7.Name = "lblRestZeit7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit7, CType(resources.GetObject("lblRestZeit7.ShowHelp"), Boolean))
        '
        'txtRestTage7
        '
        Me.txtRestTage7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage7, "txtRestTage7")
        Me.txtRestTage7.Name = "txtRestTage7"
        Me.txtRestTage7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage7, CType(resources.GetObject("txtRestTage7.ShowHelp"), Boolean))
        '
        'lblvorrRG7
        '
        resources.ApplyResources(Me.lblvorrRG7, "lblvorrRG7")
        Me.lblvorrRG7.Name = "lblvorrRG7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG7, CType(resources.GetObject("lblvorrRG7.ShowHelp"), Boolean))
        '
        'txtvorrRG7
        '
        Me.txtvorrRG7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG7, "txtvorrRG7")
        Me.txtvorrRG7.Name = "txtvorrRG7"
        Me.txtvorrRG7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG7, CType(resources.GetObject("txtvorrRG7.ShowHelp"), Boolean))
        '
        'lblMaxTemp7
        '
        resources.ApplyResources(Me.lblMaxTemp7, "lblMaxTemp7")
        Me.lblMaxTemp7.Name = "lblMaxTemp7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp7, CType(resources.GetObject("lblMaxTemp7.ShowHelp"), Boolean))
        '
        'txtMaxTemp7
        '
        Me.txtMaxTemp7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp7, "txtMaxTemp7")
        Me.txtMaxTemp7.Name = "txtMaxTemp7"
        Me.txtMaxTemp7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp7, CType(resources.GetObject("txtMaxTemp7.ShowHelp"), Boolean))
        '
        'lblKanal7
        '
        resources.ApplyResources(Me.lblKanal7, "lblKanal7")
        Me.lblKanal7.Name = "lblKanal7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal7, CType(resources.GetObject("lblKanal7.ShowHelp"), Boolean))
        '
        'lblAktTemp7
        '
        resources.ApplyResources(Me.lblAktTemp7, "lblAktTemp7")
        Me.lblAktTemp7.Name = "lblAktTemp7"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp7, CType(resources.GetObject("lblAktTemp7.ShowHelp"), Boolean))
        '
        'txtAktTemp7
        '
        Me.txtAktTemp7.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp7, "txtAktTemp7")
        Me.txtAktTemp7.Name = "txtAktTemp7"
        Me.txtAktTemp7.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp7, CType(resources.GetObject("txtAktTemp7.ShowHelp"), Boolean))
        '
        'pnlKanal6
        '
        Me.pnlKanal6.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal6.Controls.Add(Me.lblAlarm6)
        Me.pnlKanal6.Controls.Add(Me.lblAktGrad6)
        Me.pnlKanal6.Controls.Add(Me.lblMaxGrad6)
        Me.pnlKanal6.Controls.Add(Me.lblBezeichnung6)
        Me.pnlKanal6.Controls.Add(Me.txtBezeichnung6)
        Me.pnlKanal6.Controls.Add(Me.btnStart6)
        Me.pnlKanal6.Controls.Add(Me.lblRestHMin6)
        Me.pnlKanal6.Controls.Add(Me.lblRestTage6)
        Me.pnlKanal6.Controls.Add(Me.txtRestHMin6)
        Me.pnlKanal6.Controls.Add(Me.lblRestZeit6)
        Me.pnlKanal6.Controls.Add(Me.txtRestTage6)
        Me.pnlKanal6.Controls.Add(Me.lblvorrRG6)
        Me.pnlKanal6.Controls.Add(Me.txtvorrRG6)
        Me.pnlKanal6.Controls.Add(Me.lblMaxTemp6)
        Me.pnlKanal6.Controls.Add(Me.txtMaxTemp6)
        Me.pnlKanal6.Controls.Add(Me.lblKanal6)
        Me.pnlKanal6.Controls.Add(Me.lblAktTemp6)
        Me.pnlKanal6.Controls.Add(Me.txtAktTemp6)
        resources.ApplyResources(Me.pnlKanal6, "pnlKanal6")
        Me.pnlKanal6.Name = "pnlKanal6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal6, CType(resources.GetObject("pnlKanal6.ShowHelp"), Boolean))
        '
        'lblAlarm6
        '
        Me.lblAlarm6.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm6, "lblAlarm6")
        Me.lblAlarm6.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm6.Name = "lblAlarm6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm6, CType(resources.GetObject("lblAlarm6.ShowHelp"), Boolean))
        '
        'lblAktGrad6
        '
        resources.ApplyResources(Me.lblAktGrad6, "lblAktGrad6")
        Me.lblAktGrad6.Name = "lblAktGrad6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad6, CType(resources.GetObject("lblAktGrad6.ShowHelp"), Boolean))
        '
        'lblMaxGrad6
        '
        resources.ApplyResources(Me.lblMaxGrad6, "lblMaxGrad6")
        Me.lblMaxGrad6.Name = "lblMaxGrad6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad6, CType(resources.GetObject("lblMaxGrad6.ShowHelp"), Boolean))
        '
        'lblBezeichnung6
        '
        resources.ApplyResources(Me.lblBezeichnung6, "lblBezeichnung6")
        Me.lblBezeichnung6.Name = "lblBezeichnung6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung6, CType(resources.GetObject("lblBezeichnung6.ShowHelp"), Boolean))
        '
        'txtBezeichnung6
        '
        Me.txtBezeichnung6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung6, "txtBezeichnung6")
        Me.txtBezeichnung6.Name = "txtBezeichnung6"
        Me.txtBezeichnung6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung6, CType(resources.GetObject("txtBezeichnung6.ShowHelp"), Boolean))
        '
        'btnStart6
        '
        resources.ApplyResources(Me.btnStart6, "btnStart6")
        Me.btnStart6.Name = "btnStart6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart6, CType(resources.GetObject("btnStart6.ShowHelp"), Boolean))
        Me.btnStart6.UseVisualStyleBackColor = True
        '
        'lblRestHMin6
        '
        resources.ApplyResources(Me.lblRestHMin6, "lblRestHMin6")
        Me.lblRestHMin6.Name = "lblRestHMin6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin6, CType(resources.GetObject("lblRestHMin6.ShowHelp"), Boolean))
        '
        'lblRestTage6
        '
        resources.ApplyResources(Me.lblRestTage6, "lblRestTage6")
        Me.lblRestTage6.Name = "lblRestTage6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage6, CType(resources.GetObject("lblRestTage6.ShowHelp"), Boolean))
        '
        'txtRestHMin6
        '
        Me.txtRestHMin6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin6, "txtRestHMin6")
        Me.txtRestHMin6.Name = "txtRestHMin6"
        Me.txtRestHMin6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin6, CType(resources.GetObject("txtRestHMin6.ShowHelp"), Boolean))
        '
        'lblRestZeit6
        '
        resources.ApplyResources(Me.lblRestZeit6, "lblRestZeit6")
        Me.lblRestZeit6.Name = "lblRestZeit6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit6, CType(resources.GetObject("lblRestZeit6.ShowHelp"), Boolean))
        '
        'txtRestTage6
        '
        Me.txtRestTage6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage6, "txtRestTage6")
        Me.txtRestTage6.Name = "txtRestTage6"
        Me.txtRestTage6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage6, CType(resources.GetObject("txtRestTage6.ShowHelp"), Boolean))
        '
        'lblvorrRG6
        '
        resources.ApplyResources(Me.lblvorrRG6, "lblvorrRG6")
        Me.lblvorrRG6.Name = "lblvorrRG6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG6, CType(resources.GetObject("lblvorrRG6.ShowHelp"), Boolean))
        '
        'txtvorrRG6
        '
        Me.txtvorrRG6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG6, "txtvorrRG6")
        Me.txtvorrRG6.Name = "txtvorrRG6"
        Me.txtvorrRG6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG6, CType(resources.GetObject("txtvorrRG6.ShowHelp"), Boolean))
        '
        'lblMaxTemp6
        '
        resources.ApplyResources(Me.lblMaxTemp6, "lblMaxTemp6")
        Me.lblMaxTemp6.Name = "lblMaxTemp6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp6, CType(resources.GetObject("lblMaxTemp6.ShowHelp"), Boolean))
        '
        'txtMaxTemp6
        '
        Me.txtMaxTemp6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp6, "txtMaxTemp6")
        Me.txtMaxTemp6.Name = "txtMaxTemp6"
        Me.txtMaxTemp6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp6, CType(resources.GetObject("txtMaxTemp6.ShowHelp"), Boolean))
        '
        'lblKanal6
        '
        resources.ApplyResources(Me.lblKanal6, "lblKanal6")
        Me.lblKanal6.Name = "lblKanal6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal6, CType(resources.GetObject("lblKanal6.ShowHelp"), Boolean))
        '
        'lblAktTemp6
        '
        resources.ApplyResources(Me.lblAktTemp6, "lblAktTemp6")
        Me.lblAktTemp6.Name = "lblAktTemp6"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp6, CType(resources.GetObject("lblAktTemp6.ShowHelp"), Boolean))
        '
        'txtAktTemp6
        '
        Me.txtAktTemp6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp6, "txtAktTemp6")
        Me.txtAktTemp6.Name = "txtAktTemp6"
        Me.txtAktTemp6.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp6, CType(resources.GetObject("txtAktTemp6.ShowHelp"), Boolean))
        '
        'pnlKanal5
        '
        Me.pnlKanal5.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal5.Controls.Add(Me.lblAlarm5)
        Me.pnlKanal5.Controls.Add(Me.lblAktGrad5)
        Me.pnlKanal5.Controls.Add(Me.lblMaxGrad5)
        Me.pnlKanal5.Controls.Add(Me.lblBezeichnung5)
        Me.pnlKanal5.Controls.Add(Me.txtBezeichnung5)
        Me.pnlKanal5.Controls.Add(Me.btnStart5)
        Me.pnlKanal5.Controls.Add(Me.lblRestHMin5)
        Me.pnlKanal5.Controls.Add(Me.lblRestTage5)
        Me.pnlKanal5.Controls.Add(Me.txtRestHMin5)
        Me.pnlKanal5.Controls.Add(Me.lblRestZeit5)
        Me.pnlKanal5.Controls.Add(Me.txtRestTage5)
        Me.pnlKanal5.Controls.Add(Me.lblvorrRG5)
        Me.pnlKanal5.Controls.Add(Me.txtvorrRG5)
        Me.pnlKanal5.Controls.Add(Me.lblMaxTemp5)
        Me.pnlKanal5.Controls.Add(Me.txtMaxTemp5)
        Me.pnlKanal5.Controls.Add(Me.lblKanal5)
        Me.pnlKanal5.Controls.Add(Me.lblAktTemp5)
        Me.pnlKanal5.Controls.Add(Me.txtAktTemp5)
        resources.ApplyResources(Me.pnlKanal5, "pnlKanal5")
        Me.pnlKanal5.Name = "pnlKanal5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal5, CType(resources.GetObject("pnlKanal5.ShowHelp"), Boolean))
        '
        'lblAlarm5
        '
        Me.lblAlarm5.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm5, "lblAlarm5")
        Me.lblAlarm5.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm5.Name = "lblAlarm5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm5, CType(resources.GetObject("lblAlarm5.ShowHelp"), Boolean))
        '
        'lblAktGrad5
        '
        resources.ApplyResources(Me.lblAktGrad5, "lblAktGrad5")
        Me.lblAktGrad5.Name = "lblAktGrad5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad5, CType(resources.GetObject("lblAktGrad5.ShowHelp"), Boolean))
        '
        'lblMaxGrad5
        '
        resources.ApplyResources(Me.lblMaxGrad5, "lblMaxGrad5")
        Me.lblMaxGrad5.Name = "lblMaxGrad5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad5, CType(resources.GetObject("lblMaxGrad5.ShowHelp"), Boolean))
        '
        'lblBezeichnung5
        '
        resources.ApplyResources(Me.lblBezeichnung5, "lblBezeichnung5")
        Me.lblBezeichnung5.Name = "lblBezeichnung5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung5, CType(resources.GetObject("lblBezeichnung5.ShowHelp"), Boolean))
        '
        'txtBezeichnung5
        '
        Me.txtBezeichnung5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung5, "txtBezeichnung5")
        Me.txtBezeichnung5.Name = "txtBezeichnung5"
        Me.txtBezeichnung5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung5, CType(resources.GetObject("txtBezeichnung5.ShowHelp"), Boolean))
        '
        'btnStart5
        '
        resources.ApplyResources(Me.btnStart5, "btnStart5")
        Me.btnStart5.Name = "btnStart5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart5, CType(resources.GetObject("btnStart5.ShowHelp"), Boolean))
        Me.btnStart5.UseVisualStyleBackColor = True
        '
        'lblRestHMin5
        '
        resources.ApplyResources(Me.lblRestHMin5, "lblRestHMin5")
        Me.lblRestHMin5.Name = "lblRestHMin5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin5, CType(resources.GetObject("lblRestHMin5.ShowHelp"), Boolean))
        '
        'lblRestTage5
        '
        resources.ApplyResources(Me.lblRestTage5, "lblRestTage5")
        Me.lblRestTage5.Name = "lblRestTage5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage5, CType(resources.GetObject("lblRestTage5.ShowHelp"), Boolean))
        '
        'txtRestHMin5
        '
        Me.txtRestHMin5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin5, "txtRestHMin5")
        Me.txtRestHMin5.Name = "txtRestHMin5"
        Me.txtRestHMin5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin5, CType(resources.GetObject("txtRestHMin5.ShowHelp"), Boolean))
        '
        'lblRestZeit5
        '
        resources.ApplyResources(Me.lblRestZeit5, "lblRestZeit5")
        Me.lblRestZeit5.Name = "lblRestZeit5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit5, CType(resources.GetObject("lblRestZeit5.ShowHelp"), Boolean))
        '
        'txtRestTage5
        '
        Me.txtRestTage5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage5, "txtRestTage5")
        Me.txtRestTage5.Name = "txtRestTage5"
        Me.txtRestTage5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage5, CType(resources.GetObject("txtRestTage5.ShowHelp"), Boolean))
        '
        'lblvorrRG5
        '
        resources.ApplyResources(Me.lblvorrRG5, "lblvorrRG5")
        Me.lblvorrRG5.Name = "lblvorrRG5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG5, CType(resources.GetObject("lblvorrRG5.ShowHelp"), Boolean))
        '
        'txtvorrRG5
        '
        Me.txtvorrRG5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG5, "txtvorrRG5")
        Me.txtvorrRG5.Name = "txtvorrRG5"
        Me.txtvorrRG5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG5, CType(resources.GetObject("txtvorrRG5.ShowHelp"), Boolean))
        '
        'lblMaxTemp5
        '
        resources.ApplyResources(Me.lblMaxTemp5, "lblMaxTemp5")
        Me.lblMaxTemp5.Name = "lblMaxTemp5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp5, CType(resources.GetObject("lblMaxTemp5.ShowHelp"), Boolean))
        '
        'txtMaxTemp5
        '
        Me.txtMaxTemp5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp5, "txtMaxTemp5")
        Me.txtMaxTemp5.Name = "txtMaxTemp5"
        Me.txtMaxTemp5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp5, CType(resources.GetObject("txtMaxTemp5.ShowHelp"), Boolean))
        '
        'lblKanal5
        '
        resources.ApplyResources(Me.lblKanal5, "lblKanal5")
        Me.lblKanal5.Name = "lblKanal5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal5, CType(resources.GetObject("lblKanal5.ShowHelp"), Boolean))
        '
        'lblAktTemp5
        '
        resources.ApplyResources(Me.lblAktTemp5, "lblAktTemp5")
        Me.lblAktTemp5.Name = "lblAktTemp5"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp5, CType(resources.GetObject("lblAktTemp5.ShowHelp"), Boolean))
        '
        'txtAktTemp5
        '
        Me.txtAktTemp5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp5, "txtAktTemp5")
        Me.txtAktTemp5.Name = "txtAktTemp5"
        Me.txtAktTemp5.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp5, CType(resources.GetObject("txtAktTemp5.ShowHelp"), Boolean))
        '
        'pnlKanal4
        '
        Me.pnlKanal4.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal4.Controls.Add(Me.lblAlarm4)
        Me.pnlKanal4.Controls.Add(Me.lblAktGrad4)
        Me.pnlKanal4.Controls.Add(Me.lblMaxGrad4)
        Me.pnlKanal4.Controls.Add(Me.lblBezeichnung4)
        Me.pnlKanal4.Controls.Add(Me.txtBezeichnung4)
        Me.pnlKanal4.Controls.Add(Me.btnStart4)
        Me.pnlKanal4.Controls.Add(Me.lblRestHMin4)
        Me.pnlKanal4.Controls.Add(Me.lblRestTage4)
        Me.pnlKanal4.Controls.Add(Me.txtRestHMin4)
        Me.pnlKanal4.Controls.Add(Me.lblRestZeit4)
        Me.pnlKanal4.Controls.Add(Me.txtRestTage4)
        Me.pnlKanal4.Controls.Add(Me.lblvorrRG4)
        Me.pnlKanal4.Controls.Add(Me.txtvorrRG4)
        Me.pnlKanal4.Controls.Add(Me.lblMaxTemp4)
        Me.pnlKanal4.Controls.Add(Me.txtMaxTemp4)
        Me.pnlKanal4.Controls.Add(Me.lblKanal4)
        Me.pnlKanal4.Controls.Add(Me.lblAktTemp4)
        Me.pnlKanal4.Controls.Add(Me.txtAktTemp4)
        resources.ApplyResources(Me.pnlKanal4, "pnlKanal4")
        Me.pnlKanal4.Name = "pnlKanal4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal4, CType(resources.GetObject("pnlKanal4.ShowHelp"), Boolean))
        '
        'lblAlarm4
        '
        Me.lblAlarm4.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm4, "lblAlarm4")
        Me.lblAlarm4.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm4.Name = "lblAlarm4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm4, CType(resources.GetObject("lblAlarm4.ShowHelp"), Boolean))
        '
        'lblAktGrad4
        '
        resources.ApplyResources(Me.lblAktGrad4, "lblAktGrad4")
        Me.lblAktGrad4.Name = "lblAktGrad4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad4, CType(resources.GetObject("lblAktGrad4.ShowHelp"), Boolean))
        '
        'lblMaxGrad4
        '
        resources.ApplyResources(Me.lblMaxGrad4, "lblMaxGrad4")
        Me.lblMaxGrad4.Name = "lblMaxGrad4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad4, CType(resources.GetObject("lblMaxGrad4.ShowHelp"), Boolean))
        '
        'lblBezeichnung4
        '
        resources.ApplyResources(Me.lblBezeichnung4, "lblBezeichnung4")
        Me.lblBezeichnung4.Name = "lblBezeichnung4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung4, CType(resources.GetObject("lblBezeichnung4.ShowHelp"), Boolean))
        '
        'txtBezeichnung4
        '
        Me.txtBezeichnung4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung4, "txtBezeichnung4")
        Me.txtBezeichnung4.Name = "txtBezeichnung4"
        Me.txtBezeichnung4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung4, CType(resources.GetObject("txtBezeichnung4.ShowHelp"), Boolean))
        '
        'btnStart4
        '
        resources.ApplyResources(Me.btnStart4, "btnStart4")
        Me.btnStart4.Name = "btnStart4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart4, CType(resources.GetObject("btnStart4.ShowHelp"), Boolean))
        Me.btnStart4.UseVisualStyleBackColor = True
        '
        'lblRestHMin4
        '
        resources.ApplyResources(Me.lblRestHMin4, "lblRestHMin4")
        Me.lblRestHMin4.Name = "lblRestHMin4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin4, CType(resources.GetObject("lblRestHMin4.ShowHelp"), Boolean))
        '
        'lblRestTage4
        '
        resources.ApplyResources(Me.lblRestTage4, "lblRestTage4")
        Me.lblRestTage4.Name = "lblRestTage4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage4, CType(resources.GetObject("lblRestTage4.ShowHelp"), Boolean))
        '
        'txtRestHMin4
        '
        Me.txtRestHMin4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin4, "txtRestHMin4")
        Me.txtRestHMin4.Name = "txtRestHMin4"
        Me.txtRestHMin4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin4, CType(resources.GetObject("txtRestHMin4.ShowHelp"), Boolean))
        '
        'lblRestZeit4
        '
        resources.ApplyResources(Me.lblRestZeit4, "lblRestZeit4")
        Me.lblRestZeit4.Name = "lblRestZeit4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit4, CType(resources.GetObject("lblRestZeit4.ShowHelp"), Boolean))
        '
        'txtRestTage4
        '
        Me.txtRestTage4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage4, "txtRestTage4")
        Me.txtRestTage4.Name = "txtRestTage4"
        Me.txtRestTage4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage4, CType(resources.GetObject("txtRestTage4.ShowHelp"), Boolean))
        '
        'lblvorrRG4
        '
        resources.ApplyResources(Me.lblvorrRG4, "lblvorrRG4")
        Me.lblvorrRG4.Name = "lblvorrRG4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG4, CType(resources.GetObject("lblvorrRG4.ShowHelp"), Boolean))
        '
        'txtvorrRG4
        '
        Me.txtvorrRG4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG4, "txtvorrRG4")
        Me.txtvorrRG4.Name = "txtvorrRG4"
        Me.txtvorrRG4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG4, CType(resources.GetObject("txtvorrRG4.ShowHelp"), Boolean))
        '
        'lblMaxTemp4
        '
        resources.ApplyResources(Me.lblMaxTemp4, "lblMaxTemp4")
        Me.lblMaxTemp4.Name = "lblMaxTemp4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp4, CType(resources.GetObject("lblMaxTemp4.ShowHelp"), Boolean))
        '
        'txtMaxTemp4
        '
        Me.txtMaxTemp4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp4, "txtMaxTemp4")
        Me.txtMaxTemp4.Name = "txtMaxTemp4"
        Me.txtMaxTemp4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp4, CType(resources.GetObject("txtMaxTemp4.ShowHelp"), Boolean))
        '
        'lblKanal4
        '
        resources.ApplyResources(Me.lblKanal4, "lblKanal4")
        Me.lblKanal4.Name = "lblKanal4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal4, CType(resources.GetObject("lblKanal4.ShowHelp"), Boolean))
        '
        'lblAktTemp4
        '
        resources.ApplyResources(Me.lblAktTemp4, "lblAktTemp4")
        Me.lblAktTemp4.Name = "lblAktTemp4"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp4, CType(resources.GetObject("lblAktTemp4.ShowHelp"), Boolean))
        '
        'txtAktTemp4
        '
        Me.txtAktTemp4.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp4, "txtAktTemp4")
        Me.txtAktTemp4.Name = "txtAktTemp4"
        Me.txtAktTemp4.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp4, CType(resources.GetObject("txtAktTemp4.ShowHelp"), Boolean))
        '
        'pnlKanal3
        '
        Me.pnlKanal3.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal3.Controls.Add(Me.lblAlarm3)
        Me.pnlKanal3.Controls.Add(Me.lblMaxGrad3)
        Me.pnlKanal3.Controls.Add(Me.lblAktGrad3)
        Me.pnlKanal3.Controls.Add(Me.lblBezeichnung3)
        Me.pnlKanal3.Controls.Add(Me.txtBezeichnung3)
        Me.pnlKanal3.Controls.Add(Me.btnStart3)
        Me.pnlKanal3.Controls.Add(Me.lblRestHMin3)
        Me.pnlKanal3.Controls.Add(Me.lblRestTage3)
        Me.pnlKanal3.Controls.Add(Me.txtRestHMin3)
        Me.pnlKanal3.Controls.Add(Me.lblRestZeit3)
        Me.pnlKanal3.Controls.Add(Me.txtRestTage3)
        Me.pnlKanal3.Controls.Add(Me.lblvorrRG3)
        Me.pnlKanal3.Controls.Add(Me.txtvorrRG3)
        Me.pnlKanal3.Controls.Add(Me.lblMaxTemp3)
        Me.pnlKanal3.Controls.Add(Me.txtMaxTemp3)
        Me.pnlKanal3.Controls.Add(Me.lblKanal3)
        Me.pnlKanal3.Controls.Add(Me.lblAktTemp3)
        Me.pnlKanal3.Controls.Add(Me.txtAktTemp3)
        resources.ApplyResources(Me.pnlKanal3, "pnlKanal3")
        Me.pnlKanal3.Name = "pnlKanal3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal3, CType(resources.GetObject("pnlKanal3.ShowHelp"), Boolean))
        '
        'lblAlarm3
        '
        Me.lblAlarm3.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm3, "lblAlarm3")
        Me.lblAlarm3.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm3.Name = "lblAlarm3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm3, CType(resources.GetObject("lblAlarm3.ShowHelp"), Boolean))
        '
        'lblMaxGrad3
        '
        resources.ApplyResources(Me.lblMaxGrad3, "lblMaxGrad3")
        Me.lblMaxGrad3.Name = "lblMaxGrad3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad3, CType(resources.GetObject("lblMaxGrad3.ShowHelp"), Boolean))
        '
        'lblAktGrad3
        '
        resources.ApplyResources(Me.lblAktGrad3, "lblAktGrad3")
        Me.lblAktGrad3.Name = "lblAktGrad3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad3, CType(resources.GetObject("lblAktGrad3.ShowHelp"), Boolean))
        '
        'lblBezeichnung3
        '
        resources.ApplyResources(Me.lblBezeichnung3, "lblBezeichnung3")
        Me.lblBezeichnung3.Name = "lblBezeichnung3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung3, CType(resources.GetObject("lblBezeichnung3.ShowHelp"), Boolean))
        '
        'txtBezeichnung3
        '
        Me.txtBezeichnung3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung3, "txtBezeichnung3")
        Me.txtBezeichnung3.Name = "txtBezeichnung3"
        Me.txtBezeichnung3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung3, CType(resources.GetObject("txtBezeichnung3.ShowHelp"), Boolean))
        '
        'btnStart3
        '
        resources.ApplyResources(Me.btnStart3, "btnStart3")
        Me.btnStart3.Name = "btnStart3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart3, CType(resources.GetObject("btnStart3.ShowHelp"), Boolean))
        Me.btnStart3.UseVisualStyleBackColor = True
        '
        'lblRestHMin3
        '
        resources.ApplyResources(Me.lblRestHMin3, "lblRestHMin3")
        Me.lblRestHMin3.Name = "lblRestHMin3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin3, CType(resources.GetObject("lblRestHMin3.ShowHelp"), Boolean))
        '
        'lblRestTage3
        '
        resources.ApplyResources(Me.lblRestTage3, "lblRestTage3")
        Me.lblRestTage3.Name = "lblRestTage3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage3, CType(resources.GetObject("lblRestTage3.ShowHelp"), Boolean))
        '
        'txtRestHMin3
        '
        Me.txtRestHMin3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin3, "txtRestHMin3")
        Me.txtRestHMin3.Name = "txtRestHMin3"
        Me.txtRestHMin3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin3, CType(resources.GetObject("txtRestHMin3.ShowHelp"), Boolean))
        '
        'lblRestZeit3
        '
        resources.ApplyResources(Me.lblRestZeit3, "lblRestZeit3")
        Me.lblRestZeit3.Name = "lblRestZeit3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit3, CType(resources.GetObject("lblRestZeit3.ShowHelp"), Boolean))
        '
        'txtRestTage3
        '
        Me.txtRestTage3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage3, "txtRestTage3")
        Me.txtRestTage3.Name = "txtRestTage3"
        Me.txtRestTage3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage3, CType(resources.GetObject("txtRestTage3.ShowHelp"), Boolean))
        '
        'lblvorrRG3
        '
        resources.ApplyResources(Me.lblvorrRG3, "lblvorrRG3")
        Me.lblvorrRG3.Name = "lblvorrRG3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG3, CType(resources.GetObject("lblvorrRG3.ShowHelp"), Boolean))
        '
        'txtvorrRG3
        '
        Me.txtvorrRG3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG3, "txtvorrRG3")
        Me.txtvorrRG3.Name = "txtvorrRG3"
        Me.txtvorrRG3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG3, CType(resources.GetObject("txtvorrRG3.ShowHelp"), Boolean))
        '
        'lblMaxTemp3
        '
        resources.ApplyResources(Me.lblMaxTemp3, "lblMaxTemp3")
        Me.lblMaxTemp3.Name = "lblMaxTemp3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp3, CType(resources.GetObject("lblMaxTemp3.ShowHelp"), Boolean))
        '
        'txtMaxTemp3
        '
        Me.txtMaxTemp3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp3, "txtMaxTemp3")
        Me.txtMaxTemp3.Name = "txtMaxTemp3"
        Me.txtMaxTemp3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp3, CType(resources.GetObject("txtMaxTemp3.ShowHelp"), Boolean))
        '
        'lblKanal3
        '
        resources.ApplyResources(Me.lblKanal3, "lblKanal3")
        Me.lblKanal3.Name = "lblKanal3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal3, CType(resources.GetObject("lblKanal3.ShowHelp"), Boolean))
        '
        'lblAktTemp3
        '
        resources.ApplyResources(Me.lblAktTemp3, "lblAktTemp3")
        Me.lblAktTemp3.Name = "lblAktTemp3"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp3, CType(resources.GetObject("lblAktTemp3.ShowHelp"), Boolean))
        '
        'txtAktTemp3
        '
        Me.txtAktTemp3.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp3, "txtAktTemp3")
        Me.txtAktTemp3.Name = "txtAktTemp3"
        Me.txtAktTemp3.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp3, CType(resources.GetObject("txtAktTemp3.ShowHelp"), Boolean))
        '
        'pnlKanal2
        '
        Me.pnlKanal2.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal2.Controls.Add(Me.lblAlarm2)
        Me.pnlKanal2.Controls.Add(Me.lblAktGrad2)
        Me.pnlKanal2.Controls.Add(Me.lblMaxGrad2)
        Me.pnlKanal2.Controls.Add(Me.lblBezeichnung2)
        Me.pnlKanal2.Controls.Add(Me.txtBezeichnung2)
        Me.pnlKanal2.Controls.Add(Me.btnStart2)
        Me.pnlKanal2.Controls.Add(Me.lblRestHMin2)
        Me.pnlKanal2.Controls.Add(Me.lblRestTage2)
        Me.pnlKanal2.Controls.Add(Me.txtRestHMin2)
        Me.pnlKanal2.Controls.Add(Me.lblRestZeit2)
        Me.pnlKanal2.Controls.Add(Me.txtRestTage2)
        Me.pnlKanal2.Controls.Add(Me.lblvorrRG2)
        Me.pnlKanal2.Controls.Add(Me.txtvorrRG2)
        Me.pnlKanal2.Controls.Add(Me.lblMaxTemp2)
        Me.pnlKanal2.Controls.Add(Me.txtMaxTemp2)
        Me.pnlKanal2.Controls.Add(Me.lblKanal2)
        Me.pnlKanal2.Controls.Add(Me.lblAktTemp2)
        Me.pnlKanal2.Controls.Add(Me.txtAktTemp2)
        resources.ApplyResources(Me.pnlKanal2, "pnlKanal2")
        Me.pnlKanal2.Name = "pnlKanal2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal2, CType(resources.GetObject("pnlKanal2.ShowHelp"), Boolean))
        '
        'lblAlarm2
        '
        Me.lblAlarm2.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm2, "lblAlarm2")
        Me.lblAlarm2.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm2, CType(resources.GetObject("lblAlarm2.ShowHelp"), Boolean))
        '
        'lblAktGrad2
        '
        resources.ApplyResources(Me.lblAktGrad2, "lblAktGrad2")
        Me.lblAktGrad2.Name = "lblAktGrad2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad2, CType(resources.GetObject("lblAktGrad2.ShowHelp"), Boolean))
        '
        'lblMaxGrad2
        '
        resources.ApplyResources(Me.lblMaxGrad2, "lblMaxGrad2")
        Me.lblMaxGrad2.Name = "lblMaxGrad2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad2, CType(resources.GetObject("lblMaxGrad2.ShowHelp"), Boolean))
        '
        'lblBezeichnung2
        '
        resources.ApplyResources(Me.lblBezeichnung2, "lblBezeichnung2")
        Me.lblBezeichnung2.Name = "lblBezeichnung2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung2, CType(resources.GetObject("lblBezeichnung2.ShowHelp"), Boolean))
        '
        'txtBezeichnung2
        '
        Me.txtBezeichnung2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung2, "txtBezeichnung2")
        Me.txtBezeichnung2.Name = "txtBezeichnung2"
        Me.txtBezeichnung2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung2, CType(resources.GetObject("txtBezeichnung2.ShowHelp"), Boolean))
        '
        'btnStart2
        '
        resources.ApplyResources(Me.btnStart2, "btnStart2")
        Me.btnStart2.Name = "btnStart2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart2, CType(resources.GetObject("btnStart2.ShowHelp"), Boolean))
        Me.btnStart2.UseVisualStyleBackColor = True
        '
        'lblRestHMin2
        '
        resources.ApplyResources(Me.lblRestHMin2, "lblRestHMin2")
        Me.lblRestHMin2.Name = "lblRestHMin2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin2, CType(resources.GetObject("lblRestHMin2.ShowHelp"), Boolean))
        '
        'lblRestTage2
        '
        resources.ApplyResources(Me.lblRestTage2, "lblRestTage2")
        Me.lblRestTage2.Name = "lblRestTage2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage2, CType(resources.GetObject("lblRestTage2.ShowHelp"), Boolean))
        '
        'txtRestHMin2
        '
        Me.txtRestHMin2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin2, "txtRestHMin2")
        Me.txtRestHMin2.Name = "txtRestHMin2"
        Me.txtRestHMin2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin2, CType(resources.GetObject("txtRestHMin2.ShowHelp"), Boolean))
        '
        'lblRestZeit2
        '
        resources.ApplyResources(Me.lblRestZeit2, "lblRestZeit2")
        Me.lblRestZeit2.Name = "lblRestZeit2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit2, CType(resources.GetObject("lblRestZeit2.ShowHelp"), Boolean))
        '
        'txtRestTage2
        '
        Me.txtRestTage2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage2, "txtRestTage2")
        Me.txtRestTage2.Name = "txtRestTage2"
        Me.txtRestTage2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage2, CType(resources.GetObject("txtRestTage2.ShowHelp"), Boolean))
        '
        'lblvorrRG2
        '
        resources.ApplyResources(Me.lblvorrRG2, "lblvorrRG2")
        Me.lblvorrRG2.Name = "lblvorrRG2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG2, CType(resources.GetObject("lblvorrRG2.ShowHelp"), Boolean))
        '
        'txtvorrRG2
        '
        Me.txtvorrRG2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG2, "txtvorrRG2")
        Me.txtvorrRG2.Name = "txtvorrRG2"
        Me.txtvorrRG2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG2, CType(resources.GetObject("txtvorrRG2.ShowHelp"), Boolean))
        '
        'lblMaxTemp2
        '
        resources.ApplyResources(Me.lblMaxTemp2, "lblMaxTemp2")
        Me.lblMaxTemp2.Name = "lblMaxTemp2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp2, CType(resources.GetObject("lblMaxTemp2.ShowHelp"), Boolean))
        '
        'txtMaxTemp2
        '
        Me.txtMaxTemp2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp2, "txtMaxTemp2")
        Me.txtMaxTemp2.Name = "txtMaxTemp2"
        Me.txtMaxTemp2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp2, CType(resources.GetObject("txtMaxTemp2.ShowHelp"), Boolean))
        '
        'lblKanal2
        '
        resources.ApplyResources(Me.lblKanal2, "lblKanal2")
        Me.lblKanal2.Name = "lblKanal2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal2, CType(resources.GetObject("lblKanal2.ShowHelp"), Boolean))
        '
        'lblAktTemp2
        '
        resources.ApplyResources(Me.lblAktTemp2, "lblAktTemp2")
        Me.lblAktTemp2.Name = "lblAktTemp2"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp2, CType(resources.GetObject("lblAktTemp2.ShowHelp"), Boolean))
        '
        'txtAktTemp2
        '
        Me.txtAktTemp2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp2, "txtAktTemp2")
        Me.txtAktTemp2.Name = "txtAktTemp2"
        Me.txtAktTemp2.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp2, CType(resources.GetObject("txtAktTemp2.ShowHelp"), Boolean))
        '
        'pnlKanal1
        '
        Me.pnlKanal1.BackColor = System.Drawing.Color.Ivory
        Me.pnlKanal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKanal1.Controls.Add(Me.lblAlarm1)
        Me.pnlKanal1.Controls.Add(Me.lblBezeichnung1)
        Me.pnlKanal1.Controls.Add(Me.txtBezeichnung1)
        Me.pnlKanal1.Controls.Add(Me.lblAktGrad1)
        Me.pnlKanal1.Controls.Add(Me.lblMaxGrad1)
        Me.pnlKanal1.Controls.Add(Me.btnStart1)
        Me.pnlKanal1.Controls.Add(Me.lblRestHMin1)
        Me.pnlKanal1.Controls.Add(Me.lblRestTage1)
        Me.pnlKanal1.Controls.Add(Me.txtRestHMin1)
        Me.pnlKanal1.Controls.Add(Me.lblRestZeit1)
        Me.pnlKanal1.Controls.Add(Me.txtRestTage1)
        Me.pnlKanal1.Controls.Add(Me.lblvorrRG1)
        Me.pnlKanal1.Controls.Add(Me.txtvorrRG1)
        Me.pnlKanal1.Controls.Add(Me.lblMaxTemp1)
        Me.pnlKanal1.Controls.Add(Me.txtMaxTemp1)
        Me.pnlKanal1.Controls.Add(Me.lblKanal1)
        Me.pnlKanal1.Controls.Add(Me.lblAktTemp1)
        Me.pnlKanal1.Controls.Add(Me.txtAktTemp1)
        resources.ApplyResources(Me.pnlKanal1, "pnlKanal1")
        Me.pnlKanal1.Name = "pnlKanal1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlKanal1, CType(resources.GetObject("pnlKanal1.ShowHelp"), Boolean))
        '
        'lblAlarm1
        '
        Me.lblAlarm1.BackColor = System.Drawing.Color.LightYellow
        resources.ApplyResources(Me.lblAlarm1, "lblAlarm1")
        Me.lblAlarm1.ForeColor = System.Drawing.Color.Red
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAlarm1, CType(resources.GetObject("lblAlarm1.ShowHelp"), Boolean))
        '
        'lblBezeichnung1
        '
        resources.ApplyResources(Me.lblBezeichnung1, "lblBezeichnung1")
        Me.lblBezeichnung1.Name = "lblBezeichnung1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblBezeichnung1, CType(resources.GetObject("lblBezeichnung1.ShowHelp"), Boolean))
        '
        'txtBezeichnung1
        '
        Me.txtBezeichnung1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtBezeichnung1, "txtBezeichnung1")
        Me.txtBezeichnung1.Name = "txtBezeichnung1"
        Me.txtBezeichnung1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtBezeichnung1, CType(resources.GetObject("txtBezeichnung1.ShowHelp"), Boolean))
        '
        'lblAktGrad1
        '
        resources.ApplyResources(Me.lblAktGrad1, "lblAktGrad1")
        Me.lblAktGrad1.Name = "lblAktGrad1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktGrad1, CType(resources.GetObject("lblAktGrad1.ShowHelp"), Boolean))
        '
        'lblMaxGrad1
        '
        resources.ApplyResources(Me.lblMaxGrad1, "lblMaxGrad1")
        Me.lblMaxGrad1.Name = "lblMaxGrad1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxGrad1, CType(resources.GetObject("lblMaxGrad1.ShowHelp"), Boolean))
        '
        'btnStart1
        '
        resources.ApplyResources(Me.btnStart1, "btnStart1")
        Me.btnStart1.Name = "btnStart1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.btnStart1, CType(resources.GetObject("btnStart1.ShowHelp"), Boolean))
        Me.btnStart1.UseVisualStyleBackColor = True
        '
        'lblRestHMin1
        '
        resources.ApplyResources(Me.lblRestHMin1, "lblRestHMin1")
        Me.lblRestHMin1.Name = "lblRestHMin1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestHMin1, CType(resources.GetObject("lblRestHMin1.ShowHelp"), Boolean))
        '
        'lblRestTage1
        '
        resources.ApplyResources(Me.lblRestTage1, "lblRestTage1")
        Me.lblRestTage1.Name = "lblRestTage1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestTage1, CType(resources.GetObject("lblRestTage1.ShowHelp"), Boolean))
        '
        'txtRestHMin1
        '
        Me.txtRestHMin1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestHMin1, "txtRestHMin1")
        Me.txtRestHMin1.Name = "txtRestHMin1"
        Me.txtRestHMin1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestHMin1, CType(resources.GetObject("txtRestHMin1.ShowHelp"), Boolean))
        '
        'lblRestZeit1
        '
        resources.ApplyResources(Me.lblRestZeit1, "lblRestZeit1")
        Me.lblRestZeit1.Name = "lblRestZeit1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblRestZeit1, CType(resources.GetObject("lblRestZeit1.ShowHelp"), Boolean))
        '
        'txtRestTage1
        '
        Me.txtRestTage1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtRestTage1, "txtRestTage1")
        Me.txtRestTage1.Name = "txtRestTage1"
        Me.txtRestTage1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtRestTage1, CType(resources.GetObject("txtRestTage1.ShowHelp"), Boolean))
        '
        'lblvorrRG1
        '
        resources.ApplyResources(Me.lblvorrRG1, "lblvorrRG1")
        Me.lblvorrRG1.Name = "lblvorrRG1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblvorrRG1, CType(resources.GetObject("lblvorrRG1.ShowHelp"), Boolean))
        '
        'txtvorrRG1
        '
        Me.txtvorrRG1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtvorrRG1, "txtvorrRG1")
        Me.txtvorrRG1.Name = "txtvorrRG1"
        Me.txtvorrRG1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtvorrRG1, CType(resources.GetObject("txtvorrRG1.ShowHelp"), Boolean))
        '
        'lblMaxTemp1
        '
        resources.ApplyResources(Me.lblMaxTemp1, "lblMaxTemp1")
        Me.lblMaxTemp1.Name = "lblMaxTemp1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblMaxTemp1, CType(resources.GetObject("lblMaxTemp1.ShowHelp"), Boolean))
        '
        'txtMaxTemp1
        '
        Me.txtMaxTemp1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtMaxTemp1, "txtMaxTemp1")
        Me.txtMaxTemp1.Name = "txtMaxTemp1"
        Me.txtMaxTemp1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtMaxTemp1, CType(resources.GetObject("txtMaxTemp1.ShowHelp"), Boolean))
        '
        'lblKanal1
        '
        resources.ApplyResources(Me.lblKanal1, "lblKanal1")
        Me.lblKanal1.Name = "lblKanal1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblKanal1, CType(resources.GetObject("lblKanal1.ShowHelp"), Boolean))
        '
        'lblAktTemp1
        '
        resources.ApplyResources(Me.lblAktTemp1, "lblAktTemp1")
        Me.lblAktTemp1.Name = "lblAktTemp1"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblAktTemp1, CType(resources.GetObject("lblAktTemp1.ShowHelp"), Boolean))
        '
        'txtAktTemp1
        '
        Me.txtAktTemp1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktTemp1, "txtAktTemp1")
        Me.txtAktTemp1.Name = "txtAktTemp1"
        Me.txtAktTemp1.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktTemp1, CType(resources.GetObject("txtAktTemp1.ShowHelp"), Boolean))
        '
        'txtAktuell
        '
        Me.txtAktuell.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtAktuell, "txtAktuell")
        Me.txtAktuell.Name = "txtAktuell"
        Me.txtAktuell.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtAktuell, CType(resources.GetObject("txtAktuell.ShowHelp"), Boolean))
        '
        'txtZuletztGespeichert
        '
        Me.txtZuletztGespeichert.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtZuletztGespeichert, "txtZuletztGespeichert")
        Me.txtZuletztGespeichert.Name = "txtZuletztGespeichert"
        Me.txtZuletztGespeichert.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtZuletztGespeichert, CType(resources.GetObject("txtZuletztGespeichert.ShowHelp"), Boolean))
        '
        'txtUhrZeit
        '
        Me.txtUhrZeit.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.txtUhrZeit, "txtUhrZeit")
        Me.txtUhrZeit.Name = "txtUhrZeit"
        Me.txtUhrZeit.ReadOnly = True
        Me.ÜbersichtHilfe.SetShowHelp(Me.txtUhrZeit, CType(resources.GetObject("txtUhrZeit.ShowHelp"), Boolean))
        '
        'lblUhrzeit
        '
        resources.ApplyResources(Me.lblUhrzeit, "lblUhrzeit")
        Me.lblUhrzeit.Name = "lblUhrzeit"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblUhrzeit, CType(resources.GetObject("lblUhrzeit.ShowHelp"), Boolean))
        '
        'lblZuletztGespeichert
        '
        resources.ApplyResources(Me.lblZuletztGespeichert, "lblZuletztGespeichert")
        Me.lblZuletztGespeichert.Name = "lblZuletztGespeichert"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblZuletztGespeichert, CType(resources.GetObject("lblZuletztGespeichert.ShowHelp"), Boolean))
        '
        'lblHinweise
        '
        resources.ApplyResources(Me.lblHinweise, "lblHinweise")
        Me.lblHinweise.Name = "lblHinweise"
        Me.ÜbersichtHilfe.SetShowHelp(Me.lblHinweise, CType(resources.GetObject("lblHinweise.ShowHelp"), Boolean))
        '
        'pnlGesamt
        '
        Me.pnlGesamt.BackColor = System.Drawing.Color.Transparent
        Me.pnlGesamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGesamt.Controls.Add(Me.pnlKanal1)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal2)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal3)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal4)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal5)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal6)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal7)
        Me.pnlGesamt.Controls.Add(Me.pnlKanal8)
        resources.ApplyResources(Me.pnlGesamt, "pnlGesamt")
        Me.pnlGesamt.Name = "pnlGesamt"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlGesamt, CType(resources.GetObject("pnlGesamt.ShowHelp"), Boolean))
        '
        'pnlStatus
        '
        Me.pnlStatus.BackColor = System.Drawing.Color.Transparent
        Me.pnlStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStatus.Controls.Add(Me.txtAktuell)
        Me.pnlStatus.Controls.Add(Me.txtZuletztGespeichert)
        Me.pnlStatus.Controls.Add(Me.txtUhrZeit)
        Me.pnlStatus.Controls.Add(Me.lblUhrzeit)
        Me.pnlStatus.Controls.Add(Me.lblZuletztGespeichert)
        Me.pnlStatus.Controls.Add(Me.lblHinweise)
        resources.ApplyResources(Me.pnlStatus, "pnlStatus")
        Me.pnlStatus.Name = "pnlStatus"
        Me.ÜbersichtHilfe.SetShowHelp(Me.pnlStatus, CType(resources.GetObject("pnlStatus.ShowHelp"), Boolean))
        '
        'tmrDatenProblem
        '
        Me.tmrDatenProblem.Interval = 60000
        '
        'tmrAlarm
        '
        Me.tmrAlarm.Interval = 300
        '
        'tmrKanalStart
        '
        Me.tmrKanalStart.Interval = 1000
        '
        'dlgDrucken
        '
        Me.dlgDrucken.UseEXDialog = True
        '
        'tmrPortError
        '
        Me.tmrPortError.Interval = 60000
        '
        'frmÜbersicht
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlStatus)
        Me.Controls.Add(Me.pnlGesamt)
        Me.Controls.Add(Me.lblÜberschrift)
        Me.Controls.Add(Me.btnProtokollKanal1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.picUELogo)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frmÜbersicht"
        Me.ÜbersichtHilfe.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKanal8.ResumeLayout(False)
        Me.pnlKanal8.PerformLayout()
        Me.pnlKanal7.ResumeLayout(False)
        Me.pnlKanal7.PerformLayout()
        Me.pnlKanal6.ResumeLayout(False)
        Me.pnlKanal6.PerformLayout()
        Me.pnlKanal5.ResumeLayout(False)
        Me.pnlKanal5.PerformLayout()
        Me.pnlKanal4.ResumeLayout(False)
        Me.pnlKanal4.PerformLayout()
        Me.pnlKanal3.ResumeLayout(False)
        Me.pnlKanal3.PerformLayout()
        Me.pnlKanal2.ResumeLayout(False)
        Me.pnlKanal2.PerformLayout()
        Me.pnlKanal1.ResumeLayout(False)
        Me.pnlKanal1.PerformLayout()
        Me.pnlGesamt.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
