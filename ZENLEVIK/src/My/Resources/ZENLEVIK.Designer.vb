Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module ZENLEVIK

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ZENLEVIK.ZENLEVIK", GetType(ZENLEVIK).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property cmnuDrucken() As String
            Get
                Return ResourceManager.GetString("cmnuDrucken", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmnuKopieren() As String
            Get
                Return ResourceManager.GetString("cmnuKopieren", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmnuSchließen() As String
            Get
                Return ResourceManager.GetString("cmnuSchließen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cmnuSpeichern() As String
            Get
                Return ResourceManager.GetString("cmnuSpeichern", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cn_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cn_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property COMPortFehler() As String
            Get
                Return ResourceManager.GetString("COMPortFehler", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("de", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property de_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("de_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EinstAbbrechenCaption() As String
            Get
                Return ResourceManager.GetString("EinstAbbrechenCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EinstAbbrechenHinweis1() As String
            Get
                Return ResourceManager.GetString("EinstAbbrechenHinweis1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EinstAbbrechenHinweis2() As String
            Get
                Return ResourceManager.GetString("EinstAbbrechenHinweis2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EinstcboComPortText() As String
            Get
                Return ResourceManager.GetString("EinstcboComPortText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("en", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property en_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("en_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property es() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("es", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property es_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("es_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fr_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fr_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HintClosingCaption() As String
            Get
                Return ResourceManager.GetString("HintClosingCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintClosingText1() As String
            Get
                Return ResourceManager.GetString("HintClosingText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintClosingText2() As String
            Get
                Return ResourceManager.GetString("HintClosingText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintEinstAbbruchCaption() As String
            Get
                Return ResourceManager.GetString("HintEinstAbbruchCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintEinstAbbruchText() As String
            Get
                Return ResourceManager.GetString("HintEinstAbbruchText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintergrundText() As String
            Get
                Return ResourceManager.GetString("HintergrundText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintMnuNeu() As String
            Get
                Return ResourceManager.GetString("HintMnuNeu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintNeuStartCaption() As String
            Get
                Return ResourceManager.GetString("HintNeuStartCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintNeuStartText() As String
            Get
                Return ResourceManager.GetString("HintNeuStartText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HintTrayNotify() As String
            Get
                Return ResourceManager.GetString("HintTrayNotify", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InfoBTNSchließen() As String
            Get
                Return ResourceManager.GetString("InfoBTNSchließen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property it() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("it", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property it_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("it_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mBitmap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mBitmap", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MenüBearbeiten() As String
            Get
                Return ResourceManager.GetString("MenüBearbeiten", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MenüDatei() As String
            Get
                Return ResourceManager.GetString("MenüDatei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MenüExtras() As String
            Get
                Return ResourceManager.GetString("MenüExtras", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MenüHilfe() As String
            Get
                Return ResourceManager.GetString("MenüHilfe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MenüSprache() As String
            Get
                Return ResourceManager.GetString("MenüSprache", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuBeenden() As String
            Get
                Return ResourceManager.GetString("mnuBeenden", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuChinesisch() As String
            Get
                Return ResourceManager.GetString("mnuChinesisch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuDatei() As String
            Get
                Return ResourceManager.GetString("mnuDatei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuDeutsch() As String
            Get
                Return ResourceManager.GetString("mnuDeutsch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuDrucken() As String
            Get
                Return ResourceManager.GetString("mnuDrucken", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuEnglisch() As String
            Get
                Return ResourceManager.GetString("mnuEnglisch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuExplorer() As String
            Get
                Return ResourceManager.GetString("mnuExplorer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuFranzösisch() As String
            Get
                Return ResourceManager.GetString("mnuFranzösisch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuIndex() As String
            Get
                Return ResourceManager.GetString("mnuIndex", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuInfo() As String
            Get
                Return ResourceManager.GetString("mnuInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuInhalt() As String
            Get
                Return ResourceManager.GetString("mnuInhalt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuItalienisch() As String
            Get
                Return ResourceManager.GetString("mnuItalienisch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuKopieren() As String
            Get
                Return ResourceManager.GetString("mnuKopieren", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuNeu() As String
            Get
                Return ResourceManager.GetString("mnuNeu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuÖffnen() As String
            Get
                Return ResourceManager.GetString("mnuÖffnen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuOptionen() As String
            Get
                Return ResourceManager.GetString("mnuOptionen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuSpanisch() As String
            Get
                Return ResourceManager.GetString("mnuSpanisch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuSpeichern() As String
            Get
                Return ResourceManager.GetString("mnuSpeichern", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mnuSuchen() As String
            Get
                Return ResourceManager.GetString("mnuSuchen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuBTNAbbrechen() As String
            Get
                Return ResourceManager.GetString("NeuBTNAbbrechen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuBTNStart() As String
            Get
                Return ResourceManager.GetString("NeuBTNStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuChkDatUnbekannt() As String
            Get
                Return ResourceManager.GetString("NeuChkDatUnbekannt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuCMBKanalWahl() As String
            Get
                Return ResourceManager.GetString("NeuCMBKanalWahl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuKanal() As String
            Get
                Return ResourceManager.GetString("NeuKanal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLblAuftrNummer() As String
            Get
                Return ResourceManager.GetString("NeuLblAuftrNummer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLFrage() As String
            Get
                Return ResourceManager.GetString("NeuLBLFrage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLMaxZehnZText1() As String
            Get
                Return ResourceManager.GetString("NeuLBLMaxZehnZText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLMaxZehnZText2() As String
            Get
                Return ResourceManager.GetString("NeuLBLMaxZehnZText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLblMessFühler() As String
            Get
                Return ResourceManager.GetString("NeuLblMessFühler", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLProbeNahmeText() As String
            Get
                Return ResourceManager.GetString("NeuLBLProbeNahmeText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLProbenBezeichnungText() As String
            Get
                Return ResourceManager.GetString("NeuLBLProbenBezeichnungText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLProbenEingangText() As String
            Get
                Return ResourceManager.GetString("NeuLBLProbenEingangText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuLBLPrüferText() As String
            Get
                Return ResourceManager.GetString("NeuLBLPrüferText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeusStartHinweisChkHinweisAusText() As String
            Get
                Return ResourceManager.GetString("NeusStartHinweisChkHinweisAusText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuStartHinweisCaption() As String
            Get
                Return ResourceManager.GetString("NeuStartHinweisCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuStartHinweisLblHinweisText() As String
            Get
                Return ResourceManager.GetString("NeuStartHinweisLblHinweisText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuStartHinweisLblHinweisTextText() As String
            Get
                Return ResourceManager.GetString("NeuStartHinweisLblHinweisTextText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NeuText() As String
            Get
                Return ResourceManager.GetString("NeuText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZENLEVIK() As String
            Get
                Return ResourceManager.GetString("ZENLEVIK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZENLEVIK_en_GB() As String
            Get
                Return ResourceManager.GetString("ZENLEVIK_en_GB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAnwTitel() As String
            Get
                Return ResourceManager.GetString("SetupAnwTitel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAutoComCaption() As String
            Get
                Return ResourceManager.GetString("SetupAutoComCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAutoComErrorCaption() As String
            Get
                Return ResourceManager.GetString("SetupAutoComErrorCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAutoComErrorText() As String
            Get
                Return ResourceManager.GetString("SetupAutoComErrorText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAutoComText1() As String
            Get
                Return ResourceManager.GetString("SetupAutoComText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupAutoComText2() As String
            Get
                Return ResourceManager.GetString("SetupAutoComText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupBTNAbbrechen() As String
            Get
                Return ResourceManager.GetString("SetupBTNAbbrechen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupBTNPfadÄndern() As String
            Get
                Return ResourceManager.GetString("SetupBTNPfadÄndern", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupBTNSpeichern() As String
            Get
                Return ResourceManager.GetString("SetupBTNSpeichern", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupCBOComPort() As String
            Get
                Return ResourceManager.GetString("SetupCBOComPort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupChkAbbruchBeiDeltaTText1() As String
            Get
                Return ResourceManager.GetString("SetupChkAbbruchBeiDeltaTText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupChkAbbruchBeiDeltaTText2() As String
            Get
                Return ResourceManager.GetString("SetupChkAbbruchBeiDeltaTText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupCHKAusdruckAmEnde() As String
            Get
                Return ResourceManager.GetString("SetupCHKAusdruckAmEnde", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupCHKAutoInterface() As String
            Get
                Return ResourceManager.GetString("SetupCHKAutoInterface", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupChkAutoUpdate() As String
            Get
                Return ResourceManager.GetString("SetupChkAutoUpdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupCHKSystemStart() As String
            Get
                Return ResourceManager.GetString("SetupCHKSystemStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupEinzeliInstanz() As String
            Get
                Return ResourceManager.GetString("SetupEinzeliInstanz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupEinzelInstanz() As String
            Get
                Return ResourceManager.GetString("SetupEinzelInstanz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLAnzKanäle() As String
            Get
                Return ResourceManager.GetString("SetupLBLAnzKanäle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLDrucker() As String
            Get
                Return ResourceManager.GetString("SetupLBLDrucker", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLGrafikFormat() As String
            Get
                Return ResourceManager.GetString("SetupLBLGrafikFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLLaborTemp() As String
            Get
                Return ResourceManager.GetString("SetupLBLLaborTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLSchnittStelle() As String
            Get
                Return ResourceManager.GetString("SetupLBLSchnittStelle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLSpeicherINtervall() As String
            Get
                Return ResourceManager.GetString("SetupLBLSpeicherINtervall", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupLBLSpeicherPfad() As String
            Get
                Return ResourceManager.GetString("SetupLBLSpeicherPfad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupReStartMultiInstanz() As String
            Get
                Return ResourceManager.GetString("SetupReStartMultiInstanz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetupText() As String
            Get
                Return ResourceManager.GetString("SetupText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UE_Logo_kl1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UE_Logo_kl1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtBTNStart() As String
            Get
                Return ResourceManager.GetString("ÜSichtBTNStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtBtnStartStopCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtBtnStartStopCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtBtnStartStopText1() As String
            Get
                Return ResourceManager.GetString("ÜSichtBtnStartStopText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtBtnStartStopText2() As String
            Get
                Return ResourceManager.GetString("ÜSichtBtnStartStopText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtBTNStop() As String
            Get
                Return ResourceManager.GetString("ÜSichtBTNStop", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtDruckProtokollCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtDruckProtokollCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtDruckProtokollFrage1() As String
            Get
                Return ResourceManager.GetString("ÜSichtDruckProtokollFrage1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtDruckProtokollFrage2() As String
            Get
                Return ResourceManager.GetString("ÜSichtDruckProtokollFrage2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKanalDpplKlickFehlerCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtKanalDpplKlickFehlerCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKanalDpplKlickFehlerText() As String
            Get
                Return ResourceManager.GetString("ÜSichtKanalDpplKlickFehlerText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKeineDatenCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtKeineDatenCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKeineDatenText1() As String
            Get
                Return ResourceManager.GetString("ÜSichtKeineDatenText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKeineDatenText2() As String
            Get
                Return ResourceManager.GetString("ÜSichtKeineDatenText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtKeineDatenText3() As String
            Get
                Return ResourceManager.GetString("ÜSichtKeineDatenText3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLAktTemp() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLAktTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLBezeichnung() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLBezeichnung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLHinweise() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLHinweise", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLKanal() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLKanal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLMaxTemp() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLMaxTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLRestTage() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLRestTage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLRestZeit() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLRestZeit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLRG() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLRG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLUhrzeit() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLUhrzeit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLVorrRG() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLVorrRG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtLBLZuletztGespeichert() As String
            Get
                Return ResourceManager.GetString("ÜSichtLBLZuletztGespeichert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtPNLKanalTTip() As String
            Get
                Return ResourceManager.GetString("ÜSichtPNLKanalTTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtPNLKanalTTip1() As String
            Get
                Return ResourceManager.GetString("ÜSichtPNLKanalTTip1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtPNLKanalTTip2() As String
            Get
                Return ResourceManager.GetString("ÜSichtPNLKanalTTip2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtPNLKanalTTip3() As String
            Get
                Return ResourceManager.GetString("ÜSichtPNLKanalTTip3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtPNLKanalTTipError() As String
            Get
                Return ResourceManager.GetString("ÜSichtPNLKanalTTipError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtAuftrNummer() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtAuftrNummer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtDatum() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtEndeMWAufn() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtEndeMWAufn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtErgebnis() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtErgebnis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtErreichtnach() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtErreichtnach", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtHersteller() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtHersteller", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtKanal() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtKanal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtMaxTemp() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtMaxTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtMessfühler() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtMessfühler", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtMesskanal() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtMesskanal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtNr() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtNr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtOrt() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtOrt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtProbenahme() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtProbenahme", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtProbenbezeichnung() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtProbenbezeichnung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtProbeneingang() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtProbeneingang", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtPrüfmittel() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtPrüfmittel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtPrüfprotokoll() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtPrüfprotokoll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtRottegrad() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtRottegrad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtRottegradbestimmung() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtRottegradbestimmung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtSeite() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtSeite", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtSeriennummer() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtSeriennummer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtSpeicherpfad() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtSpeicherpfad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtStartMWAufn() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtStartMWAufn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtUnterschrift() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtUnterschrift", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtProtverantwPrüfer() As String
            Get
                Return ResourceManager.GetString("ÜSichtProtverantwPrüfer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtStartDateiExistCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtStartDateiExistCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtStartDateiExistText() As String
            Get
                Return ResourceManager.GetString("ÜSichtStartDateiExistText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtStartInputCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtStartInputCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtStartInputNothingCaption() As String
            Get
                Return ResourceManager.GetString("ÜSichtStartInputNothingCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtStartInputText() As String
            Get
                Return ResourceManager.GetString("ÜSichtStartInputText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtText() As String
            Get
                Return ResourceManager.GetString("ÜSichtText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuell() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuell", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellError1() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellError1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellError2() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellError2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellText11() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellText11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellText12() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellText12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellText31() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellText31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTAktuellText32() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTAktuellText32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ÜSichtTXTÜberschrift() As String
            Get
                Return ResourceManager.GetString("ÜSichtTXTÜberschrift", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnDruckenClickCaption() As String
            Get
                Return ResourceManager.GetString("VerlBtnDruckenClickCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnDruckenClickText1() As String
            Get
                Return ResourceManager.GetString("VerlBtnDruckenClickText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnDruckenClickText2() As String
            Get
                Return ResourceManager.GetString("VerlBtnDruckenClickText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnDruckenText() As String
            Get
                Return ResourceManager.GetString("VerlBtnDruckenText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnSchließenText() As String
            Get
                Return ResourceManager.GetString("VerlBtnSchließenText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlBtnSpeichernText() As String
            Get
                Return ResourceManager.GetString("VerlBtnSpeichernText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlChkDekade() As String
            Get
                Return ResourceManager.GetString("VerlChkDekade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlChkLinienAnzeigen() As String
            Get
                Return ResourceManager.GetString("VerlChkLinienAnzeigen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlChkRG() As String
            Get
                Return ResourceManager.GetString("VerlChkRG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagBeschrX() As String
            Get
                Return ResourceManager.GetString("VerlDiagBeschrX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagBeschrY() As String
            Get
                Return ResourceManager.GetString("VerlDiagBeschrY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagRGI() As String
            Get
                Return ResourceManager.GetString("VerlDiagRGI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagRGII() As String
            Get
                Return ResourceManager.GetString("VerlDiagRGII", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagRGIII() As String
            Get
                Return ResourceManager.GetString("VerlDiagRGIII", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagRGIV() As String
            Get
                Return ResourceManager.GetString("VerlDiagRGIV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDiagRGV() As String
            Get
                Return ResourceManager.GetString("VerlDiagRGV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDLGDruckenCaption() As String
            Get
                Return ResourceManager.GetString("VerlDLGDruckenCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDLGDruckenText() As String
            Get
                Return ResourceManager.GetString("VerlDLGDruckenText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDocName() As String
            Get
                Return ResourceManager.GetString("VerlDocName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDruckErrorCaption() As String
            Get
                Return ResourceManager.GetString("VerlDruckErrorCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlDruckErrorText() As String
            Get
                Return ResourceManager.GetString("VerlDruckErrorText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlFileNotExistCaption() As String
            Get
                Return ResourceManager.GetString("VerlFileNotExistCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlFileNotExistText1() As String
            Get
                Return ResourceManager.GetString("VerlFileNotExistText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlFileNotExistText2() As String
            Get
                Return ResourceManager.GetString("VerlFileNotExistText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlGrpLegendeText() As String
            Get
                Return ResourceManager.GetString("VerlGrpLegendeText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSavedCaption() As String
            Get
                Return ResourceManager.GetString("VerlImgSavedCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSavedText1() As String
            Get
                Return ResourceManager.GetString("VerlImgSavedText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSavedText2() As String
            Get
                Return ResourceManager.GetString("VerlImgSavedText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveErrorCaption() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveErrorCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveErrorText() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveErrorText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveFileExistCaption() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveFileExistCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveFileExistText1() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveFileExistText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveFileExistText2() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveFileExistText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveFileExistText3() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveFileExistText3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveFileExistText4() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveFileExistText4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveNameCaption() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveNameCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlImgSaveNameText() As String
            Get
                Return ResourceManager.GetString("VerlImgSaveNameText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblAuftrNummer() As String
            Get
                Return ResourceManager.GetString("VerlLblAuftrNummer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblBezeichnung() As String
            Get
                Return ResourceManager.GetString("VerlLblBezeichnung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLBLDiagName() As String
            Get
                Return ResourceManager.GetString("VerlLBLDiagName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLBLDiagrammNameText() As String
            Get
                Return ResourceManager.GetString("VerlLBLDiagrammNameText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblErgebnis() As String
            Get
                Return ResourceManager.GetString("VerlLblErgebnis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblErreicht() As String
            Get
                Return ResourceManager.GetString("VerlLblErreicht", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblFühlerNummer() As String
            Get
                Return ResourceManager.GetString("VerlLblFühlerNummer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLblMaxTemp() As String
            Get
                Return ResourceManager.GetString("VerlLblMaxTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlLBLRGText() As String
            Get
                Return ResourceManager.GetString("VerlLBLRGText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlText() As String
            Get
                Return ResourceManager.GetString("VerlText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlZeichenProblemCaption() As String
            Get
                Return ResourceManager.GetString("VerlZeichenProblemCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerlZeichenProblemText() As String
            Get
                Return ResourceManager.GetString("VerlZeichenProblemText", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
