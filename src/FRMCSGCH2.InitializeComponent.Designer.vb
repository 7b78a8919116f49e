Partial Class FRMCSGCH2
    Inherits FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCH2))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbRecordNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbRecordSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRecordRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbRecordCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarMenuItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.tlbDescr = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbOffertaDaChiamata = New SytaVan.NTSBarMenuItem()
        Me.tlbApriOfferta = New SytaVan.NTSBarMenuItem()
        Me.tlbApriDistintaBase = New SytaVan.NTSBarMenuItem()
        Me.tlbSelMatric = New SytaVan.NTSBarMenuItem()
        Me.tlbDatiMatricola = New SytaVan.NTSBarMenuItem()
        Me.tlbVisualizza = New SytaVan.NTSBarSubItem()
        Me.tlbStoriaMov = New SytaVan.NTSBarMenuItem()
        Me.tlbDatiContratto = New SytaVan.NTSBarMenuItem()
        Me.tlbDatiPrepagato = New SytaVan.NTSBarMenuItem()
        Me.tlbDcst = New SytaVan.NTSBarMenuItem()
        Me.tlbElenco = New SytaVan.NTSBarMenuItem()
        Me.tlbElencoImpegni = New SytaVan.NTSBarMenuItem()
        Me.tlbArrivoMat = New SytaVan.NTSBarMenuItem()
        Me.tlbRestituzioneMat = New SytaVan.NTSBarMenuItem()
        Me.tlbOle = New SytaVan.NTSBarMenuItem()
        Me.tlbContatori = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordNuovaEmail = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordApriEmail = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordApriAttprevc = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordApriAttconsc = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordNote = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordZoomOperatore = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordRicercaLeadApp = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordOffertaDaChiamata = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordApriOfferta = New SytaVan.NTSBarMenuItem()
        Me.tlbRecordAggancia = New SytaVan.NTSBarMenuItem()
        Me.tlbFatturaChiamata = New SytaVan.NTSBarMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnTab1 = New SytaVan.NTSPanel()
        Me.grChia = New SytaVan.NTSGrid()
        Me.grvChia = New SytaVan.NTSGridView()
        Me.op_codchia = New SytaVan.NTSGridColumn()
        Me.op_prior = New SytaVan.NTSGridColumn()
        Me.xx_codlead = New SytaVan.NTSGridColumn()
        Me.op_oggetto = New SytaVan.NTSGridColumn()
        Me.xx_descr = New SytaVan.NTSGridColumn()
        Me.xx_citta = New SytaVan.NTSGridColumn()
        Me.xx_indir = New SytaVan.NTSGridColumn()
        Me.xx_desprob = New SytaVan.NTSGridColumn()
        Me.op_status = New SytaVan.NTSGridColumn()
        Me.xx_telef = New SytaVan.NTSGridColumn()
        Me.op_codart = New SytaVan.NTSGridColumn()
        Me.op_matric1 = New SytaVan.NTSGridColumn()
        Me.pnPulsantiTab1 = New SytaVan.NTSPanel()
        Me.cmdLocalizzaEx = New SytaVan.NTSButton()
        Me.cmdStatusChiamata = New SytaVan.NTSButton()
        Me.cmdNoteChiamata = New SytaVan.NTSButton()
        Me.cmdEvadiChiamata = New SytaVan.NTSButton()
        Me.pnTab2 = New SytaVan.NTSPanel()
        Me.grAttprevc = New SytaVan.NTSGrid()
        Me.grvAttprevc = New SytaVan.NTSGridView()
        Me.ap_codchia = New SytaVan.NTSGridColumn()
        Me.ap_dataprev = New SytaVan.NTSGridColumn()
        Me.ap_oraprev = New SytaVan.NTSGridColumn()
        Me.ap_oggetto = New SytaVan.NTSGridColumn()
        Me.ap_luogo = New SytaVan.NTSGridColumn()
        Me.ap_note = New SytaVan.NTSGridColumn()
        Me.ap_codattp = New SytaVan.NTSGridColumn()
        Me.pnPulsantiTab2 = New SytaVan.NTSPanel()
        Me.cmdNoteAttprevc = New SytaVan.NTSButton()
        Me.cmdEvadiAttprevc = New SytaVan.NTSButton()
        Me.pnTab3 = New SytaVan.NTSPanel()
        Me.pnTastieraIPad3 = New SytaVan.NTSPanel()
        Me.pnTab3Top = New SytaVan.NTSPanel()
        Me.grAttconscd = New SytaVan.NTSGrid()
        Me.grvAttconscd = New SytaVan.NTSGridView()
        Me.acd_codattp = New SytaVan.NTSGridColumn()
        Me.acd_rigap = New SytaVan.NTSGridColumn()
        Me.acd_codattc = New SytaVan.NTSGridColumn()
        Me.acd_riga = New SytaVan.NTSGridColumn()
        Me.acd_tiporiga = New SytaVan.NTSGridColumn()
        Me.acd_tipoadde = New SytaVan.NTSGridColumn()
        Me.xxx_quant = New SytaVan.NTSGridColumn()
        Me.acd_prezzo = New SytaVan.NTSGridColumn()
        Me.acd_valore = New SytaVan.NTSGridColumn()
        Me.xxx_quantfa = New SytaVan.NTSGridColumn()
        Me.acd_prezzofa = New SytaVan.NTSGridColumn()
        Me.acd_valorefa = New SytaVan.NTSGridColumn()
        Me.apd_contoca = New SytaVan.NTSGridColumn()
        Me.xx_apdcontoca = New SytaVan.NTSGridColumn()
        Me.apd_codlavo = New SytaVan.NTSGridColumn()
        Me.xx_apdcodlavo = New SytaVan.NTSGridColumn()
        Me.apd_codart = New SytaVan.NTSGridColumn()
        Me.xx_apdcodart = New SytaVan.NTSGridColumn()
        Me.acd_paprogr = New SytaVan.NTSGridColumn()
        Me.acd_quant = New SytaVan.NTSGridColumn()
        Me.acd_quantfa = New SytaVan.NTSGridColumn()
        Me.pnTab3Note = New SytaVan.NTSPanel()
        Me.edAttconscNote = New SytaVan.NTSMemoBox()
        Me.lbAttconscNote = New SytaVan.NTSLabel()
        Me.pnPulsantiTab3 = New SytaVan.NTSPanel()
        Me.cmdAnnullaAttivita = New SytaVan.NTSButton()
        Me.cmdRpristinaAttconsc = New SytaVan.NTSButton()
        Me.cmdRicambi = New SytaVan.NTSButton()
        Me.pnTab4 = New SytaVan.NTSPanel()
        Me.pnTab4Top = New SytaVan.NTSPanel()
        Me.grNnricambi = New SytaVan.NTSGrid()
        Me.grvNnricambi = New SytaVan.NTSGridView()
        Me.ri_codrica = New SytaVan.NTSGridColumn()
        Me.ri_codlead = New SytaVan.NTSGridColumn()
        Me.ri_codchia = New SytaVan.NTSGridColumn()
        Me.xx_seleziona = New SytaVan.NTSGridColumn()
        Me.ri_codart = New SytaVan.NTSGridColumn()
        Me.ri_descr = New SytaVan.NTSGridColumn()
        Me.ri_desint = New SytaVan.NTSGridColumn()
        Me.ri_note = New SytaVan.NTSGridColumn()
        Me.ri_unmis = New SytaVan.NTSGridColumn()
        Me.ri_quant = New SytaVan.NTSGridColumn()
        Me.ri_prezzo = New SytaVan.NTSGridColumn()
        Me.ri_valore = New SytaVan.NTSGridColumn()
        Me.ri_tipoadde = New SytaVan.NTSGridColumn()
        Me.ri_fatturato = New SytaVan.NTSGridColumn()
        Me.ri_scamat = New SytaVan.NTSGridColumn()
        Me.ri_genimp = New SytaVan.NTSGridColumn()
        Me.ri_unmisfa = New SytaVan.NTSGridColumn()
        Me.ri_quantfa = New SytaVan.NTSGridColumn()
        Me.ri_prezzofa = New SytaVan.NTSGridColumn()
        Me.ri_valorefa = New SytaVan.NTSGridColumn()
        Me.ri_codiva = New SytaVan.NTSGridColumn()
        Me.xx_codiva = New SytaVan.NTSGridColumn()
        Me.ri_controp = New SytaVan.NTSGridColumn()
        Me.xx_controp = New SytaVan.NTSGridColumn()
        Me.ri_causale = New SytaVan.NTSGridColumn()
        Me.xx_causale = New SytaVan.NTSGridColumn()
        Me.ri_codmaga = New SytaVan.NTSGridColumn()
        Me.xx_codmaga = New SytaVan.NTSGridColumn()
        Me.ri_conferm = New SytaVan.NTSGridColumn()
        Me.ri_matric = New SytaVan.NTSGridColumn()
        Me.ri_contoca = New SytaVan.NTSGridColumn()
        Me.xx_contoca = New SytaVan.NTSGridColumn()
        Me.ri_codcena = New SytaVan.NTSGridColumn()
        Me.xx_codcena = New SytaVan.NTSGridColumn()
        Me.ri_commeca = New SytaVan.NTSGridColumn()
        Me.xx_commeca = New SytaVan.NTSGridColumn()
        Me.ri_codcfam = New SytaVan.NTSGridColumn()
        Me.xx_codcfam = New SytaVan.NTSGridColumn()
        Me.xx_motipork = New SytaVan.NTSGridColumn()
        Me.ri_moanno = New SytaVan.NTSGridColumn()
        Me.ri_moserie = New SytaVan.NTSGridColumn()
        Me.ri_monumord = New SytaVan.NTSGridColumn()
        Me.ri_moriga = New SytaVan.NTSGridColumn()
        Me.xx_mmtipork = New SytaVan.NTSGridColumn()
        Me.ri_mmanno = New SytaVan.NTSGridColumn()
        Me.ri_mmserie = New SytaVan.NTSGridColumn()
        Me.ri_mmnumdoc = New SytaVan.NTSGridColumn()
        Me.ri_mmriga = New SytaVan.NTSGridColumn()
        Me.ri_codattp = New SytaVan.NTSGridColumn()
        Me.ri_opnome = New SytaVan.NTSGridColumn()
        Me.ri_libstr1 = New SytaVan.NTSGridColumn()
        Me.ri_libint1 = New SytaVan.NTSGridColumn()
        Me.ri_codattc = New SytaVan.NTSGridColumn()
        Me.ri_scont1 = New SytaVan.NTSGridColumn()
        Me.ri_scont2 = New SytaVan.NTSGridColumn()
        Me.ri_scont3 = New SytaVan.NTSGridColumn()
        Me.ri_scont4 = New SytaVan.NTSGridColumn()
        Me.ri_scont5 = New SytaVan.NTSGridColumn()
        Me.ri_scont6 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa1 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa2 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa3 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa4 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa5 = New SytaVan.NTSGridColumn()
        Me.ri_scontfa6 = New SytaVan.NTSGridColumn()
        Me.ri_contropco = New SytaVan.NTSGridColumn()
        Me.xx_contropco = New SytaVan.NTSGridColumn()
        Me.ri_mmtiporkf = New SytaVan.NTSGridColumn()
        Me.xx_mmtiporkf = New SytaVan.NTSGridColumn()
        Me.ri_mmannof = New SytaVan.NTSGridColumn()
        Me.ri_mmserief = New SytaVan.NTSGridColumn()
        Me.ri_mmnumdocf = New SytaVan.NTSGridColumn()
        Me.ri_mmrigaf = New SytaVan.NTSGridColumn()
        Me.pnTab3Esistenza = New SytaVan.NTSPanel()
        Me.cmdDesAll = New SytaVan.NTSButton()
        Me.cmdSelAll = New SytaVan.NTSButton()
        Me.pnPulsantiTab4 = New SytaVan.NTSPanel()
        Me.cmdFatturaChiamata = New SytaVan.NTSButton()
        Me.cmdScaricaMateriali = New SytaVan.NTSButton()
        Me.cmdStampaChiamata = New SytaVan.NTSButton()
        Me.cmdAddebitaMateriali = New SytaVan.NTSButton()
        Me.cmdAnnullaRicambi = New SytaVan.NTSButton()
        Me.cmdRicambiRitorna = New SytaVan.NTSButton()
        Me.pnTastieraIPad4 = New SytaVan.NTSPanel()
        Me.pnTab5 = New SytaVan.NTSPanel()
        Me.pnPulsantiTab5 = New SytaVan.NTSPanel()
        Me.cmdRitorna = New SytaVan.NTSButton()
        Me.edNote = New SytaVan.NTSMemoBox()
        Me.pnTab6 = New SytaVan.NTSPanel()
        Me.lbTab6 = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1.SuspendLayout()
        CType(Me.grChia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvChia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsantiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsantiTab1.SuspendLayout()
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab2.SuspendLayout()
        CType(Me.grAttprevc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAttprevc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsantiTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsantiTab2.SuspendLayout()
        CType(Me.pnTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab3.SuspendLayout()
        CType(Me.pnTastieraIPad3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab3Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab3Top.SuspendLayout()
        CType(Me.grAttconscd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAttconscd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab3Note, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab3Note.SuspendLayout()
        CType(Me.edAttconscNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsantiTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsantiTab3.SuspendLayout()
        CType(Me.pnTab4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab4.SuspendLayout()
        CType(Me.pnTab4Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab4Top.SuspendLayout()
        CType(Me.grNnricambi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvNnricambi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab3Esistenza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab3Esistenza.SuspendLayout()
        CType(Me.pnPulsantiTab4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsantiTab4.SuspendLayout()
        CType(Me.pnTastieraIPad4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab5.SuspendLayout()
        CType(Me.pnPulsantiTab5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsantiTab5.SuspendLayout()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab6.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbStrumenti, Me.tlbImpostaStampante, Me.tlbOffertaDaChiamata, Me.tlbApriOfferta, Me.tlbApriDistintaBase, Me.tlbSelMatric, Me.tlbDatiMatricola, Me.tlbVisualizza, Me.tlbStoriaMov, Me.tlbDatiContratto, Me.tlbDatiPrepagato, Me.tlbElenco, Me.tlbElencoImpegni, Me.tlbDcst, Me.tlbArrivoMat, Me.tlbRestituzioneMat, Me.tlbOle, Me.tlbContatori, Me.tlbRecordNuovaEmail, Me.tlbRecordApriEmail, Me.tlbRecordApriAttprevc, Me.tlbRecordApriAttconsc, Me.tlbRecordNote, Me.tlbRecordZoomOperatore, Me.tlbRecordRicercaLeadApp, Me.tlbRecordOffertaDaChiamata, Me.tlbRecordApriOfferta, Me.tlbRecordAggancia, Me.tlbFatturaChiamata, Me.tlbZoom, Me.tlbRecordNuovo, Me.tlbRecordSalva, Me.tlbRecordRipristina, Me.tlbRecordCancella, Me.tlbDescr})
        Me.NtsBarManager1.MaxItemId = 121
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordNuovo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDescr)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbRecordNuovo
        '
        Me.tlbRecordNuovo.Caption = "Nuova riga"
        Me.tlbRecordNuovo.Glyph = CType(resources.GetObject("tlbRecordNuovo.Glyph"), System.Drawing.Image)
        Me.tlbRecordNuovo.GlyphPath = ""
        Me.tlbRecordNuovo.Id = 116
        Me.tlbRecordNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.tlbRecordNuovo.Name = "tlbRecordNuovo"
        Me.tlbRecordNuovo.Visible = True
        '
        'tlbRecordSalva
        '
        Me.tlbRecordSalva.Caption = "Salva riga"
        Me.tlbRecordSalva.Glyph = CType(resources.GetObject("tlbRecordSalva.Glyph"), System.Drawing.Image)
        Me.tlbRecordSalva.GlyphPath = ""
        Me.tlbRecordSalva.Id = 117
        Me.tlbRecordSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys))
        Me.tlbRecordSalva.Name = "tlbRecordSalva"
        Me.tlbRecordSalva.Visible = True
        '
        'tlbRecordRipristina
        '
        Me.tlbRecordRipristina.Caption = "Ripristina riga"
        Me.tlbRecordRipristina.Glyph = CType(resources.GetObject("tlbRecordRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRecordRipristina.GlyphPath = ""
        Me.tlbRecordRipristina.Id = 118
        Me.tlbRecordRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys))
        Me.tlbRecordRipristina.Name = "tlbRecordRipristina"
        Me.tlbRecordRipristina.Visible = True
        '
        'tlbRecordCancella
        '
        Me.tlbRecordCancella.Caption = "Cancella riga"
        Me.tlbRecordCancella.Glyph = CType(resources.GetObject("tlbRecordCancella.Glyph"), System.Drawing.Image)
        Me.tlbRecordCancella.GlyphPath = ""
        Me.tlbRecordCancella.Id = 119
        Me.tlbRecordCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys))
        Me.tlbRecordCancella.Name = "tlbRecordCancella"
        Me.tlbRecordCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.GlyphPath = ""
        Me.tlbZoom.Id = 115
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.GlyphPath = ""
        Me.tlbStrumenti.Id = 22
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = False
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.GlyphPath = ""
        Me.tlbImpostaStampante.Id = 50
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.NTSIsCheckBox = False
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.GlyphPath = ""
        Me.tlbGuida.Id = 18
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.GlyphPath = ""
        Me.tlbEsci.Id = 19
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'tlbDescr
        '
        Me.tlbDescr.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.tlbDescr.GlyphPath = ""
        Me.tlbDescr.Id = 120
        Me.tlbDescr.Name = "tlbDescr"
        Me.tlbDescr.OwnFont = New System.Drawing.Font("Segoe UI", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.World)
        Me.tlbDescr.UseOwnFont = True
        Me.tlbDescr.Visible = True
        '
        'tlbOffertaDaChiamata
        '
        Me.tlbOffertaDaChiamata.Caption = "Genera offerta da chiamata..."
        Me.tlbOffertaDaChiamata.GlyphPath = ""
        Me.tlbOffertaDaChiamata.Id = 70
        Me.tlbOffertaDaChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbOffertaDaChiamata.Name = "tlbOffertaDaChiamata"
        Me.tlbOffertaDaChiamata.NTSIsCheckBox = False
        Me.tlbOffertaDaChiamata.Visible = True
        '
        'tlbApriOfferta
        '
        Me.tlbApriOfferta.Caption = "Apri offerta associata alla chiamata..."
        Me.tlbApriOfferta.GlyphPath = ""
        Me.tlbApriOfferta.Id = 71
        Me.tlbApriOfferta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys))
        Me.tlbApriOfferta.Name = "tlbApriOfferta"
        Me.tlbApriOfferta.NTSIsCheckBox = False
        Me.tlbApriOfferta.Visible = True
        '
        'tlbApriDistintaBase
        '
        Me.tlbApriDistintaBase.Caption = "Apri Distinta Base..."
        Me.tlbApriDistintaBase.GlyphPath = ""
        Me.tlbApriDistintaBase.Id = 72
        Me.tlbApriDistintaBase.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.tlbApriDistintaBase.Name = "tlbApriDistintaBase"
        Me.tlbApriDistintaBase.NTSIsCheckBox = False
        Me.tlbApriDistintaBase.Visible = True
        '
        'tlbSelMatric
        '
        Me.tlbSelMatric.Caption = "Seleziona matricole..."
        Me.tlbSelMatric.GlyphPath = ""
        Me.tlbSelMatric.Id = 73
        Me.tlbSelMatric.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.tlbSelMatric.Name = "tlbSelMatric"
        Me.tlbSelMatric.NTSIsCheckBox = False
        Me.tlbSelMatric.Visible = True
        '
        'tlbDatiMatricola
        '
        Me.tlbDatiMatricola.Caption = "Dati matricola/garanzia..."
        Me.tlbDatiMatricola.GlyphPath = ""
        Me.tlbDatiMatricola.Id = 78
        Me.tlbDatiMatricola.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.tlbDatiMatricola.Name = "tlbDatiMatricola"
        Me.tlbDatiMatricola.NTSIsCheckBox = False
        Me.tlbDatiMatricola.Visible = True
        '
        'tlbVisualizza
        '
        Me.tlbVisualizza.Caption = "Visualizza..."
        Me.tlbVisualizza.GlyphPath = ""
        Me.tlbVisualizza.Id = 79
        Me.tlbVisualizza.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiMatricola), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStoriaMov), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiContratto), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiPrepagato), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDcst)})
        Me.tlbVisualizza.Name = "tlbVisualizza"
        Me.tlbVisualizza.Visible = True
        '
        'tlbStoriaMov
        '
        Me.tlbStoriaMov.Caption = "Storia movimenti di magazzino..."
        Me.tlbStoriaMov.GlyphPath = ""
        Me.tlbStoriaMov.Id = 81
        Me.tlbStoriaMov.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.tlbStoriaMov.Name = "tlbStoriaMov"
        Me.tlbStoriaMov.NTSIsCheckBox = False
        Me.tlbStoriaMov.Visible = True
        '
        'tlbDatiContratto
        '
        Me.tlbDatiContratto.Caption = "Dati contratto..."
        Me.tlbDatiContratto.GlyphPath = ""
        Me.tlbDatiContratto.Id = 82
        Me.tlbDatiContratto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.tlbDatiContratto.Name = "tlbDatiContratto"
        Me.tlbDatiContratto.NTSIsCheckBox = False
        Me.tlbDatiContratto.Visible = True
        '
        'tlbDatiPrepagato
        '
        Me.tlbDatiPrepagato.Caption = "Dati prepagato..."
        Me.tlbDatiPrepagato.GlyphPath = ""
        Me.tlbDatiPrepagato.Id = 83
        Me.tlbDatiPrepagato.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.tlbDatiPrepagato.Name = "tlbDatiPrepagato"
        Me.tlbDatiPrepagato.NTSIsCheckBox = False
        Me.tlbDatiPrepagato.Visible = True
        '
        'tlbDcst
        '
        Me.tlbDcst.Caption = "Dati contabili sintetici..."
        Me.tlbDcst.GlyphPath = ""
        Me.tlbDcst.Id = 86
        Me.tlbDcst.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys))
        Me.tlbDcst.Name = "tlbDcst"
        Me.tlbDcst.NTSIsCheckBox = False
        Me.tlbDcst.Visible = True
        '
        'tlbElenco
        '
        Me.tlbElenco.Caption = "Elenco documenti di magazzino associati..."
        Me.tlbElenco.GlyphPath = ""
        Me.tlbElenco.Id = 84
        Me.tlbElenco.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys))
        Me.tlbElenco.Name = "tlbElenco"
        Me.tlbElenco.NTSIsCheckBox = False
        Me.tlbElenco.Visible = True
        '
        'tlbElencoImpegni
        '
        Me.tlbElencoImpegni.Caption = "Elenco Impegni associati..."
        Me.tlbElencoImpegni.GlyphPath = ""
        Me.tlbElencoImpegni.Id = 85
        Me.tlbElencoImpegni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.tlbElencoImpegni.Name = "tlbElencoImpegni"
        Me.tlbElencoImpegni.NTSIsCheckBox = False
        Me.tlbElencoImpegni.Visible = True
        '
        'tlbArrivoMat
        '
        Me.tlbArrivoMat.Caption = "Arrivo materiale in conto/lavoro"
        Me.tlbArrivoMat.GlyphPath = ""
        Me.tlbArrivoMat.Id = 87
        Me.tlbArrivoMat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.tlbArrivoMat.Name = "tlbArrivoMat"
        Me.tlbArrivoMat.NTSIsCheckBox = False
        Me.tlbArrivoMat.Visible = True
        '
        'tlbRestituzioneMat
        '
        Me.tlbRestituzioneMat.Caption = "Restituzione materiale in conto/lavoro"
        Me.tlbRestituzioneMat.GlyphPath = ""
        Me.tlbRestituzioneMat.Id = 88
        Me.tlbRestituzioneMat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.tlbRestituzioneMat.Name = "tlbRestituzioneMat"
        Me.tlbRestituzioneMat.NTSIsCheckBox = False
        Me.tlbRestituzioneMat.Visible = True
        '
        'tlbOle
        '
        Me.tlbOle.Caption = "Oggetti associati"
        Me.tlbOle.GlyphPath = ""
        Me.tlbOle.Id = 89
        Me.tlbOle.Name = "tlbOle"
        Me.tlbOle.NTSIsCheckBox = False
        Me.tlbOle.Visible = True
        '
        'tlbContatori
        '
        Me.tlbContatori.Caption = "Rilevamento contatori"
        Me.tlbContatori.GlyphPath = ""
        Me.tlbContatori.Id = 90
        Me.tlbContatori.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbContatori.Name = "tlbContatori"
        Me.tlbContatori.NTSIsCheckBox = False
        Me.tlbContatori.Visible = True
        '
        'tlbRecordNuovaEmail
        '
        Me.tlbRecordNuovaEmail.Caption = "Nuova e-mail..."
        Me.tlbRecordNuovaEmail.GlyphPath = ""
        Me.tlbRecordNuovaEmail.Id = 92
        Me.tlbRecordNuovaEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys))
        Me.tlbRecordNuovaEmail.Name = "tlbRecordNuovaEmail"
        Me.tlbRecordNuovaEmail.NTSIsCheckBox = False
        Me.tlbRecordNuovaEmail.Visible = True
        '
        'tlbRecordApriEmail
        '
        Me.tlbRecordApriEmail.Caption = "Apri e-mail..."
        Me.tlbRecordApriEmail.GlyphPath = ""
        Me.tlbRecordApriEmail.Id = 93
        Me.tlbRecordApriEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbRecordApriEmail.Name = "tlbRecordApriEmail"
        Me.tlbRecordApriEmail.NTSIsCheckBox = False
        Me.tlbRecordApriEmail.Visible = True
        '
        'tlbRecordApriAttprevc
        '
        Me.tlbRecordApriAttprevc.Caption = "Apri attività da svolgere"
        Me.tlbRecordApriAttprevc.GlyphPath = ""
        Me.tlbRecordApriAttprevc.Id = 94
        Me.tlbRecordApriAttprevc.Name = "tlbRecordApriAttprevc"
        Me.tlbRecordApriAttprevc.NTSIsCheckBox = False
        Me.tlbRecordApriAttprevc.Visible = True
        '
        'tlbRecordApriAttconsc
        '
        Me.tlbRecordApriAttconsc.Caption = "Apri attività eseguita"
        Me.tlbRecordApriAttconsc.GlyphPath = ""
        Me.tlbRecordApriAttconsc.Id = 95
        Me.tlbRecordApriAttconsc.Name = "tlbRecordApriAttconsc"
        Me.tlbRecordApriAttconsc.NTSIsCheckBox = False
        Me.tlbRecordApriAttconsc.Visible = True
        '
        'tlbRecordNote
        '
        Me.tlbRecordNote.Caption = "Note riga"
        Me.tlbRecordNote.GlyphPath = ""
        Me.tlbRecordNote.Id = 96
        Me.tlbRecordNote.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.tlbRecordNote.Name = "tlbRecordNote"
        Me.tlbRecordNote.NTSIsCheckBox = False
        Me.tlbRecordNote.Visible = True
        '
        'tlbRecordZoomOperatore
        '
        Me.tlbRecordZoomOperatore.Caption = "Ricerca operatore disponibile"
        Me.tlbRecordZoomOperatore.GlyphPath = ""
        Me.tlbRecordZoomOperatore.Id = 97
        Me.tlbRecordZoomOperatore.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys))
        Me.tlbRecordZoomOperatore.Name = "tlbRecordZoomOperatore"
        Me.tlbRecordZoomOperatore.NTSIsCheckBox = False
        Me.tlbRecordZoomOperatore.Visible = True
        '
        'tlbRecordRicercaLeadApp
        '
        Me.tlbRecordRicercaLeadApp.Caption = "Ricerca Lead/apparecchio per numero di matricola"
        Me.tlbRecordRicercaLeadApp.GlyphPath = ""
        Me.tlbRecordRicercaLeadApp.Id = 98
        Me.tlbRecordRicercaLeadApp.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys))
        Me.tlbRecordRicercaLeadApp.Name = "tlbRecordRicercaLeadApp"
        Me.tlbRecordRicercaLeadApp.NTSIsCheckBox = False
        Me.tlbRecordRicercaLeadApp.Visible = True
        '
        'tlbRecordOffertaDaChiamata
        '
        Me.tlbRecordOffertaDaChiamata.Caption = "Genera offerta da attività da svolgere..."
        Me.tlbRecordOffertaDaChiamata.GlyphPath = ""
        Me.tlbRecordOffertaDaChiamata.Id = 99
        Me.tlbRecordOffertaDaChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.tlbRecordOffertaDaChiamata.Name = "tlbRecordOffertaDaChiamata"
        Me.tlbRecordOffertaDaChiamata.NTSIsCheckBox = False
        Me.tlbRecordOffertaDaChiamata.Visible = True
        '
        'tlbRecordApriOfferta
        '
        Me.tlbRecordApriOfferta.Caption = "Apri offerta associata all'attività da svolgere..."
        Me.tlbRecordApriOfferta.GlyphPath = ""
        Me.tlbRecordApriOfferta.Id = 100
        Me.tlbRecordApriOfferta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.tlbRecordApriOfferta.Name = "tlbRecordApriOfferta"
        Me.tlbRecordApriOfferta.NTSIsCheckBox = False
        Me.tlbRecordApriOfferta.Visible = True
        '
        'tlbRecordAggancia
        '
        Me.tlbRecordAggancia.Caption = "Aggancia ad Offerta..."
        Me.tlbRecordAggancia.GlyphPath = ""
        Me.tlbRecordAggancia.Id = 101
        Me.tlbRecordAggancia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.tlbRecordAggancia.Name = "tlbRecordAggancia"
        Me.tlbRecordAggancia.NTSIsCheckBox = False
        Me.tlbRecordAggancia.Visible = True
        '
        'tlbFatturaChiamata
        '
        Me.tlbFatturaChiamata.Caption = "Fattura chiamata"
        Me.tlbFatturaChiamata.GlyphPath = ""
        Me.tlbFatturaChiamata.Id = 112
        Me.tlbFatturaChiamata.Name = "tlbFatturaChiamata"
        Me.tlbFatturaChiamata.NTSIsCheckBox = False
        Me.tlbFatturaChiamata.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1500
        '
        'pnTab1
        '
        Me.pnTab1.AllowDrop = True
        Me.pnTab1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab1.Appearance.Options.UseBackColor = True
        Me.pnTab1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1.Controls.Add(Me.grChia)
        Me.pnTab1.Controls.Add(Me.pnPulsantiTab1)
        Me.pnTab1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab1.Location = New System.Drawing.Point(0, 30)
        Me.pnTab1.Name = "pnTab1"
        Me.pnTab1.NTSActiveTrasparency = True
        Me.pnTab1.Size = New System.Drawing.Size(731, 445)
        Me.pnTab1.TabIndex = 91
        Me.pnTab1.Text = "NtsPanel1"
        '
        'grChia
        '
        Me.grChia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grChia.EmbeddedNavigator.Name = ""
        Me.grChia.Location = New System.Drawing.Point(0, 0)
        Me.grChia.MainView = Me.grvChia
        Me.grChia.Name = "grChia"
        Me.grChia.Size = New System.Drawing.Size(581, 445)
        Me.grChia.TabIndex = 131
        Me.grChia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvChia})
        '
        'grvChia
        '
        Me.grvChia.ActiveFilterEnabled = False
        Me.grvChia.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.op_codchia, Me.op_prior, Me.xx_codlead, Me.op_oggetto, Me.xx_descr, Me.xx_citta, Me.xx_indir, Me.xx_desprob, Me.op_status, Me.xx_telef, Me.op_codart, Me.op_matric1})
        Me.grvChia.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvChia.Enabled = True
        Me.grvChia.GridControl = Me.grChia
        Me.grvChia.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvChia.MinRowHeight = 14
        Me.grvChia.Name = "grvChia"
        Me.grvChia.NTSAllowDelete = True
        Me.grvChia.NTSAllowInsert = True
        Me.grvChia.NTSAllowUpdate = True
        Me.grvChia.NTSMenuContext = Nothing
        Me.grvChia.OptionsCustomization.AllowRowSizing = True
        Me.grvChia.OptionsFilter.AllowFilterEditor = False
        Me.grvChia.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvChia.OptionsNavigation.UseTabKey = False
        Me.grvChia.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvChia.OptionsView.ColumnAutoWidth = False
        Me.grvChia.OptionsView.EnableAppearanceEvenRow = True
        Me.grvChia.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvChia.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvChia.OptionsView.ShowGroupPanel = False
        Me.grvChia.RowHeight = 16
        '
        'op_codchia
        '
        Me.op_codchia.AppearanceCell.Options.UseBackColor = True
        Me.op_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.op_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_codchia.Enabled = False
        Me.op_codchia.FieldName = "op_codchia"
        Me.op_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_codchia.Name = "op_codchia"
        Me.op_codchia.NTSRepositoryComboBox = Nothing
        Me.op_codchia.NTSRepositoryItemCheck = Nothing
        Me.op_codchia.NTSRepositoryItemMemo = Nothing
        Me.op_codchia.NTSRepositoryItemText = Nothing
        Me.op_codchia.OptionsColumn.AllowEdit = False
        Me.op_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op_codchia.OptionsColumn.ReadOnly = True
        Me.op_codchia.OptionsFilter.AllowFilter = False
        Me.op_codchia.Width = 178
        '
        'op_prior
        '
        Me.op_prior.AppearanceCell.Options.UseBackColor = True
        Me.op_prior.AppearanceCell.Options.UseTextOptions = True
        Me.op_prior.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_prior.Caption = "Priorità"
        Me.op_prior.Enabled = True
        Me.op_prior.FieldName = "op_prior"
        Me.op_prior.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_prior.Name = "op_prior"
        Me.op_prior.NTSRepositoryComboBox = Nothing
        Me.op_prior.NTSRepositoryItemCheck = Nothing
        Me.op_prior.NTSRepositoryItemMemo = Nothing
        Me.op_prior.NTSRepositoryItemText = Nothing
        Me.op_prior.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op_prior.OptionsFilter.AllowFilter = False
        Me.op_prior.Visible = True
        Me.op_prior.VisibleIndex = 0
        Me.op_prior.Width = 49
        '
        'xx_codlead
        '
        Me.xx_codlead.AppearanceCell.Options.UseBackColor = True
        Me.xx_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codlead.Caption = "Lead"
        Me.xx_codlead.Enabled = True
        Me.xx_codlead.FieldName = "xx_codlead"
        Me.xx_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codlead.Name = "xx_codlead"
        Me.xx_codlead.NTSRepositoryComboBox = Nothing
        Me.xx_codlead.NTSRepositoryItemCheck = Nothing
        Me.xx_codlead.NTSRepositoryItemMemo = Nothing
        Me.xx_codlead.NTSRepositoryItemText = Nothing
        Me.xx_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codlead.OptionsFilter.AllowFilter = False
        Me.xx_codlead.Visible = True
        Me.xx_codlead.VisibleIndex = 1
        '
        'op_oggetto
        '
        Me.op_oggetto.AppearanceCell.Options.UseBackColor = True
        Me.op_oggetto.AppearanceCell.Options.UseTextOptions = True
        Me.op_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_oggetto.Caption = "Oggetto"
        Me.op_oggetto.Enabled = True
        Me.op_oggetto.FieldName = "op_oggetto"
        Me.op_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_oggetto.Name = "op_oggetto"
        Me.op_oggetto.NTSRepositoryComboBox = Nothing
        Me.op_oggetto.NTSRepositoryItemCheck = Nothing
        Me.op_oggetto.NTSRepositoryItemMemo = Nothing
        Me.op_oggetto.NTSRepositoryItemText = Nothing
        Me.op_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op_oggetto.OptionsFilter.AllowFilter = False
        Me.op_oggetto.Visible = True
        Me.op_oggetto.VisibleIndex = 2
        Me.op_oggetto.Width = 96
        '
        'xx_descr
        '
        Me.xx_descr.AppearanceCell.Options.UseBackColor = True
        Me.xx_descr.AppearanceCell.Options.UseTextOptions = True
        Me.xx_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_descr.Caption = "Articolo"
        Me.xx_descr.Enabled = True
        Me.xx_descr.FieldName = "xx_descr"
        Me.xx_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_descr.Name = "xx_descr"
        Me.xx_descr.NTSRepositoryComboBox = Nothing
        Me.xx_descr.NTSRepositoryItemCheck = Nothing
        Me.xx_descr.NTSRepositoryItemMemo = Nothing
        Me.xx_descr.NTSRepositoryItemText = Nothing
        Me.xx_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_descr.OptionsFilter.AllowFilter = False
        Me.xx_descr.Visible = True
        Me.xx_descr.VisibleIndex = 3
        Me.xx_descr.Width = 84
        '
        'xx_citta
        '
        Me.xx_citta.AppearanceCell.Options.UseBackColor = True
        Me.xx_citta.AppearanceCell.Options.UseTextOptions = True
        Me.xx_citta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_citta.Caption = "Città"
        Me.xx_citta.Enabled = True
        Me.xx_citta.FieldName = "xx_citta"
        Me.xx_citta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_citta.Name = "xx_citta"
        Me.xx_citta.NTSRepositoryComboBox = Nothing
        Me.xx_citta.NTSRepositoryItemCheck = Nothing
        Me.xx_citta.NTSRepositoryItemMemo = Nothing
        Me.xx_citta.NTSRepositoryItemText = Nothing
        Me.xx_citta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_citta.OptionsFilter.AllowFilter = False
        Me.xx_citta.Visible = True
        Me.xx_citta.VisibleIndex = 4
        '
        'xx_indir
        '
        Me.xx_indir.AppearanceCell.Options.UseBackColor = True
        Me.xx_indir.AppearanceCell.Options.UseTextOptions = True
        Me.xx_indir.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_indir.Caption = "Indirizzo"
        Me.xx_indir.Enabled = True
        Me.xx_indir.FieldName = "xx_indir"
        Me.xx_indir.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_indir.Name = "xx_indir"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
