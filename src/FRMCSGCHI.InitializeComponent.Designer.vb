Imports SytaVan.CLW
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Partial Public Class FRMCSGCHI

    Inherits SytaVan.FRM__CHIL

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCHI))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbApri = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbSalvaApri = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbRecordNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbRecordSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRecordCancella = New SytaVan.NTSBarButtonItem
        Me.tlbRecordRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbFile = New SytaVan.NTSBarSubItem
        Me.tlbRecordRicercaLeadApp = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaDaChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbApriOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbApriDistintaBase = New SytaVan.NTSBarMenuItem
        Me.tlbVisualizza = New SytaVan.NTSBarSubItem
        Me.tlbDatiMatricola = New SytaVan.NTSBarMenuItem
        Me.tlbStoriaMov = New SytaVan.NTSBarMenuItem
        Me.tlbDatiContratto = New SytaVan.NTSBarMenuItem
        Me.tlbDatiPrepagato = New SytaVan.NTSBarMenuItem
        Me.tlbDcst = New SytaVan.NTSBarMenuItem
        Me.tlbArrivoMat = New SytaVan.NTSBarMenuItem
        Me.tlbRestituzioneMat = New SytaVan.NTSBarMenuItem
        Me.tlbFatturaChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbElenco = New SytaVan.NTSBarMenuItem
        Me.tlbElencoImpegni = New SytaVan.NTSBarMenuItem
        Me.tlbOle = New SytaVan.NTSBarMenuItem
        Me.tlbContatori = New SytaVan.NTSBarMenuItem
        Me.tlbSkype = New SytaVan.NTSBarButtonItem
        Me.tlbRecord = New SytaVan.NTSBarSubItem
        Me.tlbRecordNuovaEmail = New SytaVan.NTSBarMenuItem
        Me.tlbRecordNote = New SytaVan.NTSBarMenuItem
        Me.tlbRecordZoomOperatore = New SytaVan.NTSBarMenuItem
        Me.tlbRecordOffertaDaChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbRecordApriOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbRecordAggancia = New SytaVan.NTSBarMenuItem
        Me.tlbRicambi = New SytaVan.NTSBarSubItem
        Me.tlbRicSelAll = New SytaVan.NTSBarMenuItem
        Me.tlbRicDeselAll = New SytaVan.NTSBarMenuItem
        Me.tlbCaricaRicDaModello = New SytaVan.NTSBarMenuItem
        Me.tlbCollegamenti = New SytaVan.NTSBarMenuItem
        Me.tlbImpegnaRicambi = New SytaVan.NTSBarMenuItem
        Me.tlbScaricaRicambi = New SytaVan.NTSBarMenuItem
        Me.tlbAddebitaMaterialiaCli = New SytaVan.NTSBarMenuItem
        Me.tlbCreaAttivitaDaCalendario = New SytaVan.NTSBarMenuItem
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem
        Me.tlbImpostaStampante = New SytaVan.NTSBarMenuItem
        Me.tlbStampaIntStampante = New SytaVan.NTSBarMenuItem
        Me.tlbStampaIntVideo = New SytaVan.NTSBarMenuItem
        Me.tlbStampaIntStampanteTutti = New SytaVan.NTSBarMenuItem
        Me.tlbStampaIntVideoTutti = New SytaVan.NTSBarMenuItem
        Me.tlbStampaConStampante = New SytaVan.NTSBarMenuItem
        Me.tlbStampaConVideo = New SytaVan.NTSBarMenuItem
        Me.tlbPropRespRepTec = New SytaVan.NTSBarMenuItem
        Me.tlbStampa = New SytaVan.NTSBarButtonItem
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem
        Me.tlbStampaPdf = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbRecordApriEmail = New SytaVan.NTSBarMenuItem
        Me.tlbRecordApriAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbRecordApriAttconsc = New SytaVan.NTSBarMenuItem
        Me.pnTop = New SytaVan.NTSPanel
        Me.edOp_codchia = New SytaVan.NTSTextBoxNum
        Me.lbNnc_tpdetcan = New SytaVan.NTSLabel
        Me.lbOp_codchia = New SytaVan.NTSLabel
        Me.cbOp_prior = New SytaVan.NTSComboBox
        Me.lbOp_datchia = New SytaVan.NTSLabel
        Me.edXx_orachia = New SytaVan.NTSTextBoxNum
        Me.edOp_datchia = New SytaVan.NTSTextBoxData
        Me.cbOp_status = New SytaVan.NTSComboBox
        Me.edOp_codperv = New SytaVan.NTSTextBoxNum
        Me.lbOp_opricc = New SytaVan.NTSLabel
        Me.lbXx_opricc = New SytaVan.NTSLabel
        Me.edOp_opricc = New SytaVan.NTSTextBoxNum
        Me.lbOp_codperv = New SytaVan.NTSLabel
        Me.lbXx_codperv = New SytaVan.NTSLabel
        Me.cmdDatiLead = New SytaVan.NTSButton
        Me.lbXx_codlead = New SytaVan.NTSLabel
        Me.edOp_codlead = New SytaVan.NTSTextBoxNum
        Me.lbGoldenList = New SytaVan.NTSLabel
        Me.lbOp_codlead = New SytaVan.NTSLabel
        Me.tsGchi = New SytaVan.NTSTabControl
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.spRich = New SytaVan.NTSSplitter
        Me.pnRicambi = New SytaVan.NTSPanel
        Me.grNnricambi = New SytaVan.NTSGrid
        Me.grvNnricambi = New SytaVan.NTSGridView
        Me.ri_codrica = New SytaVan.NTSGridColumn
        Me.ri_codlead = New SytaVan.NTSGridColumn
        Me.ri_codchia = New SytaVan.NTSGridColumn
        Me.xx_seleziona = New SytaVan.NTSGridColumn
        Me.ri_codart = New SytaVan.NTSGridColumn
        Me.ri_descr = New SytaVan.NTSGridColumn
        Me.ri_desint = New SytaVan.NTSGridColumn
        Me.ri_note = New SytaVan.NTSGridColumn
        Me.ri_unmis = New SytaVan.NTSGridColumn
        Me.ri_quant = New SytaVan.NTSGridColumn
        Me.ri_prezzo = New SytaVan.NTSGridColumn
        Me.ri_valore = New SytaVan.NTSGridColumn
        Me.ri_tipoadde = New SytaVan.NTSGridColumn
        Me.ri_fatturato = New SytaVan.NTSGridColumn
        Me.ri_scamat = New SytaVan.NTSGridColumn
        Me.ri_genimp = New SytaVan.NTSGridColumn
        Me.ri_unmisfa = New SytaVan.NTSGridColumn
        Me.ri_quantfa = New SytaVan.NTSGridColumn
        Me.ri_prezzofa = New SytaVan.NTSGridColumn
        Me.ri_valorefa = New SytaVan.NTSGridColumn
        Me.ri_codiva = New SytaVan.NTSGridColumn
        Me.xx_codiva = New SytaVan.NTSGridColumn
        Me.ri_controp = New SytaVan.NTSGridColumn
        Me.xx_controp = New SytaVan.NTSGridColumn
        Me.ri_causale = New SytaVan.NTSGridColumn
        Me.xx_causale = New SytaVan.NTSGridColumn
        Me.ri_codmaga = New SytaVan.NTSGridColumn
        Me.xx_codmaga = New SytaVan.NTSGridColumn
        Me.ri_conferm = New SytaVan.NTSGridColumn
        Me.ri_matric = New SytaVan.NTSGridColumn
        Me.ri_contoca = New SytaVan.NTSGridColumn
        Me.xx_contoca = New SytaVan.NTSGridColumn
        Me.ri_codcena = New SytaVan.NTSGridColumn
        Me.xx_codcena = New SytaVan.NTSGridColumn
        Me.ri_commeca = New SytaVan.NTSGridColumn
        Me.xx_commeca = New SytaVan.NTSGridColumn
        Me.ri_codcfam = New SytaVan.NTSGridColumn
        Me.xx_codcfam = New SytaVan.NTSGridColumn
        Me.xx_motipork = New SytaVan.NTSGridColumn
        Me.ri_moanno = New SytaVan.NTSGridColumn
        Me.ri_moserie = New SytaVan.NTSGridColumn
        Me.ri_monumord = New SytaVan.NTSGridColumn
        Me.ri_moriga = New SytaVan.NTSGridColumn
        Me.xx_mmtipork = New SytaVan.NTSGridColumn
        Me.ri_mmanno = New SytaVan.NTSGridColumn
        Me.ri_mmserie = New SytaVan.NTSGridColumn
        Me.ri_mmnumdoc = New SytaVan.NTSGridColumn
        Me.ri_mmriga = New SytaVan.NTSGridColumn
        Me.ri_codattp = New SytaVan.NTSGridColumn
        Me.ri_opnome = New SytaVan.NTSGridColumn
        Me.ri_libstr1 = New SytaVan.NTSGridColumn
        Me.ri_libint1 = New SytaVan.NTSGridColumn
        Me.ri_codattc = New SytaVan.NTSGridColumn
        Me.ri_scont1 = New SytaVan.NTSGridColumn
        Me.ri_scont2 = New SytaVan.NTSGridColumn
        Me.ri_scont3 = New SytaVan.NTSGridColumn
        Me.ri_scont4 = New SytaVan.NTSGridColumn
        Me.ri_scont5 = New SytaVan.NTSGridColumn
        Me.ri_scont6 = New SytaVan.NTSGridColumn
        Me.ri_scontfa1 = New SytaVan.NTSGridColumn
        Me.ri_scontfa2 = New SytaVan.NTSGridColumn
        Me.ri_scontfa3 = New SytaVan.NTSGridColumn
        Me.ri_scontfa4 = New SytaVan.NTSGridColumn
        Me.ri_scontfa5 = New SytaVan.NTSGridColumn
        Me.ri_scontfa6 = New SytaVan.NTSGridColumn
        Me.ri_contropco = New SytaVan.NTSGridColumn
        Me.xx_contropco = New SytaVan.NTSGridColumn
        Me.ri_mmtiporkf = New SytaVan.NTSGridColumn
        Me.xx_mmtiporkf = New SytaVan.NTSGridColumn
        Me.ri_mmannof = New SytaVan.NTSGridColumn
        Me.ri_mmserief = New SytaVan.NTSGridColumn
        Me.ri_mmnumdocf = New SytaVan.NTSGridColumn
        Me.ri_mmrigaf = New SytaVan.NTSGridColumn
        Me.pnTabPag4Top = New SytaVan.NTSPanel
        Me.lbRicambi = New SytaVan.NTSLabel
        Me.lbXx_ordin = New SytaVan.NTSLabel
        Me.lbOrdin = New SytaVan.NTSLabel
        Me.lbEsist = New SytaVan.NTSLabel
        Me.lbXx_dispon = New SytaVan.NTSLabel
        Me.lbXx_esist = New SytaVan.NTSLabel
        Me.lbDispon = New SytaVan.NTSLabel
        Me.pnTabPag2Bottom = New SytaVan.NTSPanel
        Me.grAttivitd = New SytaVan.NTSGrid
        Me.grvAttivitd = New SytaVan.NTSGridView
        Me.apd_codattp = New SytaVan.NTSGridColumn
        Me.apd_riga = New SytaVan.NTSGridColumn
        Me.apd_tiporiga = New SytaVan.NTSGridColumn
        Me.apd_tipoadde = New SytaVan.NTSGridColumn
        Me.xx_quant = New SytaVan.NTSGridColumn
        Me.apd_prezzo = New SytaVan.NTSGridColumn
        Me.apd_valore = New SytaVan.NTSGridColumn
        Me.xx_quantfa = New SytaVan.NTSGridColumn
        Me.apd_prezzofa = New SytaVan.NTSGridColumn
        Me.apd_valorefa = New SytaVan.NTSGridColumn
        Me.apd_contoca = New SytaVan.NTSGridColumn
        Me.xx_apdcontoca = New SytaVan.NTSGridColumn
        Me.apd_codlavo = New SytaVan.NTSGridColumn
        Me.xx_apdcodlavo = New SytaVan.NTSGridColumn
        Me.apd_codart = New SytaVan.NTSGridColumn
        Me.xx_apdcodart = New SytaVan.NTSGridColumn
        Me.apd_quant = New SytaVan.NTSGridColumn
        Me.apd_quantfa = New SytaVan.NTSGridColumn
        Me.acd_tipoadde = New SytaVan.NTSGridColumn
        Me.xxx_quant = New SytaVan.NTSGridColumn
        Me.acd_prezzo = New SytaVan.NTSGridColumn
        Me.acd_valore = New SytaVan.NTSGridColumn
        Me.xxx_quantfa = New SytaVan.NTSGridColumn
        Me.acd_prezzofa = New SytaVan.NTSGridColumn
        Me.acd_valorefa = New SytaVan.NTSGridColumn
        Me.pnTabPag2Top = New SytaVan.NTSPanel
        Me.lbAp_codtaco = New SytaVan.NTSLabel
        Me.ckAp_conferm = New SytaVan.NTSCheckBox
        Me.lbAp_idprepag = New SytaVan.NTSLabel
        Me.edAp_idprepag = New SytaVan.NTSTextBoxNum
        Me.fmEseguita = New SytaVan.NTSGroupBox
        Me.cmdAcSupp = New SytaVan.NTSButton
        Me.lbAc_codattc = New SytaVan.NTSLabel
        Me.ckAc_fatturato = New SytaVan.NTSCheckBox
        Me.cmdAc_Note = New SytaVan.NTSButton
        Me.edAc_dataesec = New SytaVan.NTSTextBoxData
        Me.lbAc_opinc = New SytaVan.NTSLabel
        Me.edAc_opinc = New SytaVan.NTSTextBoxNum
        Me.lbAc_note = New SytaVan.NTSLabel
        Me.ckAp_flevas = New SytaVan.NTSCheckBox
        Me.lbXx_acopinc = New SytaVan.NTSLabel
        Me.edAc_note = New SytaVan.NTSMemoBox
        Me.edXx_oraesec = New SytaVan.NTSTextBoxNum
        Me.lbAc_oraesec = New SytaVan.NTSLabel
        Me.lbDescrAttprevc = New SytaVan.NTSLabel
        Me.fmPrevista = New SytaVan.NTSGroupBox
        Me.cmdApSupp = New SytaVan.NTSButton
        Me.ckAp_confermato = New SytaVan.NTSCheckBox
        Me.edAp_seqgiro = New SytaVan.NTSTextBoxNum
        Me.edXx_oraprev = New SytaVan.NTSTextBoxNum
        Me.lbAp_seqgiro = New SytaVan.NTSLabel
        Me.lbAp_dataprev = New SytaVan.NTSLabel
        Me.edAp_dataprev = New SytaVan.NTSTextBoxData
        Me.lbAp_oraprev = New SytaVan.NTSLabel
        Me.cmdAp_Note = New SytaVan.NTSButton
        Me.edAp_note = New SytaVan.NTSMemoBox
        Me.lbAp_note = New SytaVan.NTSLabel
        Me.cmdZoomApopinc = New SytaVan.NTSButton
        Me.lbAp_opinc = New SytaVan.NTSLabel
        Me.lbXx_apopinc = New SytaVan.NTSLabel
        Me.edAp_opinc = New SytaVan.NTSTextBoxNum
        Me.edAp_codtchi = New SytaVan.NTSTextBoxNum
        Me.lbXx_apcodtchi = New SytaVan.NTSLabel
        Me.lbAp_codtchi = New SytaVan.NTSLabel
        Me.lbAp_oggetto = New SytaVan.NTSLabel
        Me.cmdSvolSucc = New SytaVan.NTSButton
        Me.edAp_oggetto = New SytaVan.NTSTextBoxStr
        Me.edAp_luogo = New SytaVan.NTSTextBoxStr
        Me.cmdSvolPrec = New SytaVan.NTSButton
        Me.lbAp_luogo = New SytaVan.NTSLabel
        Me.edAp_codtaco = New SytaVan.NTSTextBoxNum
        Me.edAp_persona = New SytaVan.NTSTextBoxStr
        Me.lbXx_apcodtaco = New SytaVan.NTSLabel
        Me.lbAp_persona = New SytaVan.NTSLabel
        Me.NtsTabPage1 = New SytaVan.NTSTabPage
        Me.pnTabPag1Bottom = New SytaVan.NTSPanel
        Me.grVisAttprevc = New SytaVan.NTSGrid
        Me.grvVisAttprevc = New SytaVan.NTSGridView
        Me.ap_codattp = New SytaVan.NTSGridColumn
        Me.ap_dataprev = New SytaVan.NTSGridColumn
        Me.ap_oggetto = New SytaVan.NTSGridColumn
        Me.ap_opinc = New SytaVan.NTSGridColumn
        Me.xx_apopinc = New SytaVan.NTSGridColumn
        Me.ap_confermato = New SytaVan.NTSGridColumn
        Me.ap_flevas = New SytaVan.NTSGridColumn
        Me.fmFrame2 = New SytaVan.NTSGroupBox
        Me.lbOp_orachiu = New SytaVan.NTSLabel
        Me.edXx_orachiu = New SytaVan.NTSTextBoxNum
        Me.edOp_datchiu = New SytaVan.NTSTextBoxData
        Me.lbOp_datchiu = New SytaVan.NTSLabel
        Me.lbXx_codmsos = New SytaVan.NTSLabel
        Me.edOp_codmsos = New SytaVan.NTSTextBoxNum
        Me.lbOp_codmsos = New SytaVan.NTSLabel
        Me.fmFrame1 = New SytaVan.NTSGroupBox
        Me.cmdZoomOpopinc = New SytaVan.NTSButton
        Me.lbXx_opinc = New SytaVan.NTSLabel
        Me.ckOp_assegnato = New SytaVan.NTSCheckBox
        Me.edOp_opinc = New SytaVan.NTSTextBoxNum
        Me.lbXx_opresp = New SytaVan.NTSLabel
        Me.edOp_opresp = New SytaVan.NTSTextBoxNum
        Me.lbOp_opresp = New SytaVan.NTSLabel
        Me.pnTabPag1Top = New SytaVan.NTSPanel
        Me.ckGaranzia = New SytaVan.NTSCheckBox
        Me.cmdOfferteAperte = New SytaVan.NTSButton
        Me.edMatrprod = New SytaVan.NTSTextBoxStr
        Me.lbMatrprod = New SytaVan.NTSLabel
        Me.cmdSelezionaMatr = New SytaVan.NTSButton
        Me.cmdMatric = New SytaVan.NTSButton
        Me.cmdDesprob = New SytaVan.NTSButton
        Me.edOp_codprob = New SytaVan.NTSTextBoxNum
        Me.lbXx_codprob = New SytaVan.NTSLabel
        Me.lbOp_codprob = New SytaVan.NTSLabel
        Me.lbOp_orascad = New SytaVan.NTSLabel
        Me.edXx_orascad = New SytaVan.NTSTextBoxNum
        Me.edOp_datscad = New SytaVan.NTSTextBoxData
        Me.lbOp_datscad = New SytaVan.NTSLabel
        Me.edOp_codtchi = New SytaVan.NTSTextBoxNum
        Me.lbXx_codtchi = New SytaVan.NTSLabel
        Me.lbOp_codtchi = New SytaVan.NTSLabel
        Me.edOp_oggetto = New SytaVan.NTSTextBoxStr
        Me.lbOp_oggetto = New SytaVan.NTSLabel
        Me.lbGaranzia = New SytaVan.NTSLabel
        Me.lbOnSite = New SytaVan.NTSLabel
        Me.edOp_matric1 = New SytaVan.NTSTextBoxStr
        Me.lbOp_matric = New SytaVan.NTSLabel
        Me.lbXx_codart = New SytaVan.NTSLabel
        Me.edOp_codart = New SytaVan.NTSTextBoxStr
        Me.lbOp_codart = New SytaVan.NTSLabel
        Me.edOp_idprepag = New SytaVan.NTSTextBoxNum
        Me.lbOp_idprepag = New SytaVan.NTSLabel
        Me.lbOp_persona = New SytaVan.NTSLabel
        Me.edOp_persona = New SytaVan.NTSTextBoxStr
        Me.edOp_respcl = New SytaVan.NTSTextBoxNum
        Me.lbXx_respcl = New SytaVan.NTSLabel
        Me.lbOp_respcl = New SytaVan.NTSLabel
        Me.edOp_numcontr = New SytaVan.NTSTextBoxNum
        Me.lbOp_numcontr = New SytaVan.NTSLabel
        Me.NtsTabPage5 = New SytaVan.NTSTabPage
        Me.pnTabPag5 = New SytaVan.NTSPanel
        Me.edOp_note = New SytaVan.NTSMemoBox
        Me.NtsTabPage6 = New SytaVan.NTSTabPage
        Me.pnTabPag6 = New SytaVan.NTSPanel
        Me.fmPa = New SytaVan.NTSGroupBox
        Me.edOp_riferimpa = New SytaVan.NTSTextBoxStr
        Me.lbOp_riferimpa = New SytaVan.NTSLabel
        Me.edOp_cig = New SytaVan.NTSTextBoxStr
        Me.edOp_cup = New SytaVan.NTSTextBoxStr
        Me.lbOp_cig = New SytaVan.NTSLabel
        Me.lbOp_cup = New SytaVan.NTSLabel
        Me.fmFrame9 = New SytaVan.NTSGroupBox
        Me.ckOp_restmat = New SytaVan.NTSCheckBox
        Me.ckOp_arrmat = New SytaVan.NTSCheckBox
        Me.ckOp_rma = New SytaVan.NTSCheckBox
        Me.lbXx_opcodcfam = New SytaVan.NTSLabel
        Me.edOp_codcfam = New SytaVan.NTSTextBoxStr
        Me.lbOp_codcfam = New SytaVan.NTSLabel
        Me.edOp_codcena = New SytaVan.NTSTextBoxNum
        Me.lbXx_opcodcena = New SytaVan.NTSLabel
        Me.lbOp_codcena = New SytaVan.NTSLabel
        Me.edOp_numcontrp = New SytaVan.NTSTextBoxNum
        Me.lbOp_numcontrp = New SytaVan.NTSLabel
        Me.edOp_contofatf = New SytaVan.NTSTextBoxNum
        Me.lbXx_opcontofatf = New SytaVan.NTSLabel
        Me.lbOp_contofatf = New SytaVan.NTSLabel
        Me.edOp_contofat = New SytaVan.NTSTextBoxNum
        Me.lbXx_opcontofat = New SytaVan.NTSLabel
        Me.lbOp_contofat = New SytaVan.NTSLabel
        Me.fmFrame8 = New SytaVan.NTSGroupBox
        Me.cmdGeneraCommessa = New SytaVan.NTSButton
        Me.lbXx_opcommeca = New SytaVan.NTSLabel
        Me.ckOp_apcomm = New SytaVan.NTSCheckBox
        Me.edOp_commeca = New SytaVan.NTSTextBoxNum
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fmFilt = New SytaVan.NTSGroupBox
        Me.grFilt = New SytaVan.NTSGrid
        Me.grvFilt = New SytaVan.NTSGridView
        Me.op_codchia = New SytaVan.NTSGridColumn
        Me.op_datchia = New SytaVan.NTSGridColumn
        Me.op_prior = New SytaVan.NTSGridColumn
        Me.op_codlead = New SytaVan.NTSGridColumn
        Me.op_descodlead = New SytaVan.NTSGridColumn
        Me.op_numcontr = New SytaVan.NTSGridColumn
        Me.op_respcl = New SytaVan.NTSGridColumn
        Me.op_desrespcl = New SytaVan.NTSGridColumn
        Me.op_persona = New SytaVan.NTSGridColumn
        Me.op_oggetto = New SytaVan.NTSGridColumn
        Me.op_codart = New SytaVan.NTSGridColumn
        Me.op_descodart = New SytaVan.NTSGridColumn
        Me.op_quant = New SytaVan.NTSGridColumn
        Me.op_codtchi = New SytaVan.NTSGridColumn
        Me.op_descodtchi = New SytaVan.NTSGridColumn
        Me.op_codprob = New SytaVan.NTSGridColumn
        Me.op_descodprob = New SytaVan.NTSGridColumn
        Me.op_codperv = New SytaVan.NTSGridColumn
        Me.op_descodperv = New SytaVan.NTSGridColumn
        Me.op_opresp = New SytaVan.NTSGridColumn
        Me.op_desopresp = New SytaVan.NTSGridColumn
        Me.op_assegnato = New SytaVan.NTSGridColumn
        Me.op_opinc = New SytaVan.NTSGridColumn
        Me.op_desopinc = New SytaVan.NTSGridColumn
        Me.op_apcomm = New SytaVan.NTSGridColumn
        Me.op_commeca = New SytaVan.NTSGridColumn
        Me.op_descommeca = New SytaVan.NTSGridColumn
        Me.op_status = New SytaVan.NTSGridColumn
        Me.op_codmsos = New SytaVan.NTSGridColumn
        Me.op_descodmsos = New SytaVan.NTSGridColumn
        Me.op_datchiu = New SytaVan.NTSGridColumn
        Me.op_contofat = New SytaVan.NTSGridColumn
        Me.op_descontofat = New SytaVan.NTSGridColumn
        Me.op_contofatf = New SytaVan.NTSGridColumn
        Me.op_descontofatf = New SytaVan.NTSGridColumn
        Me.op_idprepag = New SytaVan.NTSGridColumn
        Me.op_codcena = New SytaVan.NTSGridColumn
        Me.op_descodcena = New SytaVan.NTSGridColumn
        Me.op_codcfam = New SytaVan.NTSGridColumn
        Me.op_descodcfam = New SytaVan.NTSGridColumn
        Me.op_note = New SytaVan.NTSGridColumn
        Me.op_rma = New SytaVan.NTSGridColumn
        Me.op_arrmat = New SytaVan.NTSGridColumn
        Me.op_restmat = New SytaVan.NTSGridColumn
        Me.op_apcodattp = New SytaVan.NTSGridColumn
        Me.op_apconfermato = New SytaVan.NTSGridColumn
        Me.op_apoggetto = New SytaVan.NTSGridColumn
        Me.op_apdataprev = New SytaVan.NTSGridColumn
        Me.op_aporaprev = New SytaVan.NTSGridColumn
        Me.op_apopinc = New SytaVan.NTSGridColumn
        Me.op_apdesopinc = New SytaVan.NTSGridColumn
        Me.op_appersona = New SytaVan.NTSGridColumn
        Me.op_apluogo = New SytaVan.NTSGridColumn
        Me.op_apunmis = New SytaVan.NTSGridColumn
        Me.op_apseqgiro = New SytaVan.NTSGridColumn
        Me.op_apnote = New SytaVan.NTSGridColumn
        Me.op_datscad = New SytaVan.NTSGridColumn
        Me.op_orascad = New SytaVan.NTSGridColumn
        Me.pnFiltTop = New SytaVan.NTSPanel
        Me.edFiltOperat = New SytaVan.NTSTextBoxNum
        Me.lbFiltOperat = New SytaVan.NTSLabel
        Me.lbFiltDate = New SytaVan.NTSLabel
        Me.edFiltZona = New SytaVan.NTSTextBoxNum
        Me.edFiltDataA = New SytaVan.NTSTextBoxData
        Me.edFiltDataDa = New SytaVan.NTSTextBoxData
        Me.lbFiltZona = New SytaVan.NTSLabel
        Me.lbFiltStatus = New SytaVan.NTSLabel
        Me.lbFiltTipochia = New SytaVan.NTSLabel
        Me.edFiltTipochia = New SytaVan.NTSTextBoxNum
        Me.lbFiltLead = New SytaVan.NTSLabel
        Me.lbFiltTipoatt = New SytaVan.NTSLabel
        Me.edFiltLead = New SytaVan.NTSTextBoxNum
        Me.edFiltTipoatt = New SytaVan.NTSTextBoxNum
        Me.cbFiltStatus = New SytaVan.NTSComboBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edOp_codchia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbOp_prior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_orachia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_datchia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbOp_status.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codperv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_opricc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsGchi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsGchi.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.pnRicambi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRicambi.SuspendLayout()
        CType(Me.grNnricambi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvNnricambi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTabPag4Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag4Top.SuspendLayout()
        CType(Me.pnTabPag2Bottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag2Bottom.SuspendLayout()
        CType(Me.grAttivitd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAttivitd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTabPag2Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag2Top.SuspendLayout()
        CType(Me.ckAp_conferm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_idprepag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEseguita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEseguita.SuspendLayout()
        CType(Me.ckAc_fatturato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAc_dataesec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAc_opinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAp_flevas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAc_note.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_oraesec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPrevista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPrevista.SuspendLayout()
        CType(Me.ckAp_confermato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_seqgiro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_oraprev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_dataprev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_note.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_opinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_codtchi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_oggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_luogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_codtaco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAp_persona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnTabPag1Bottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag1Bottom.SuspendLayout()
        CType(Me.grVisAttprevc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvVisAttprevc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFrame2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame2.SuspendLayout()
        CType(Me.edXx_orachiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_datchiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codmsos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame1.SuspendLayout()
        CType(Me.ckOp_assegnato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_opinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_opresp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTabPag1Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag1Top.SuspendLayout()
        CType(Me.ckGaranzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMatrprod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codprob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXx_orascad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_datscad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codtchi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_oggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_matric1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_idprepag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_persona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_respcl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_numcontr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage5.SuspendLayout()
        CType(Me.pnTabPag5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag5.SuspendLayout()
        CType(Me.edOp_note.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage6.SuspendLayout()
        CType(Me.pnTabPag6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPag6.SuspendLayout()
        CType(Me.fmPa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPa.SuspendLayout()
        CType(Me.edOp_riferimpa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_cig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_cup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFrame9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame9.SuspendLayout()
        CType(Me.ckOp_restmat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOp_arrmat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOp_rma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codcfam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_codcena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_numcontrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_contofatf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_contofat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFrame8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFrame8.SuspendLayout()
        CType(Me.ckOp_apcomm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOp_commeca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFilt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFilt.SuspendLayout()
        CType(Me.grFilt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvFilt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnFiltTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFiltTop.SuspendLayout()
        CType(Me.edFiltOperat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltZona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltDataA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltDataDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltTipochia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltLead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFiltTipoatt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbFiltStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'frmPopup
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        'frmAuto
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        'NtsBarManager1
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci, Me.tlbStrumenti, Me.tlbApri, Me.tlbRecordNuovo, Me.tlbRecordSalva, Me.tlbRecordCancella, Me.tlbRecordRipristina, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbImpostaStampante, Me.tlbFile, Me.tlbRecord, Me.tlbOffertaDaChiamata, Me.tlbApriOfferta, Me.tlbApriDistintaBase, Me.tlbDatiMatricola, Me.tlbVisualizza, Me.tlbStoriaMov, Me.tlbDatiContratto, Me.tlbDatiPrepagato, Me.tlbElenco, Me.tlbElencoImpegni, Me.tlbDcst, Me.tlbArrivoMat, Me.tlbRestituzioneMat, Me.tlbOle, Me.tlbContatori, Me.tlbRecordNuovaEmail, Me.tlbRecordApriEmail, Me.tlbRecordApriAttprevc, Me.tlbRecordApriAttconsc, Me.tlbRecordNote, Me.tlbRecordZoomOperatore, Me.tlbRecordRicercaLeadApp, Me.tlbRecordOffertaDaChiamata, Me.tlbRecordApriOfferta, Me.tlbRecordAggancia, Me.tlbSalvaApri, Me.tlbStampaIntStampante, Me.tlbStampaIntVideo, Me.tlbStampaIntStampanteTutti, Me.tlbStampaIntVideoTutti, Me.tlbStampaConStampante, Me.tlbStampaConVideo, Me.tlbFatturaChiamata, Me.tlbPropRespRepTec, Me.tlbStampaPdf, Me.tlbSkype, Me.tlbRicambi, Me.tlbRicSelAll, Me.tlbRicDeselAll, Me.tlbCaricaRicDaModello, Me.tlbCollegamenti, Me.tlbImpegnaRicambi, Me.tlbScaricaRicambi, Me.tlbAddebitaMaterialiaCli, Me.tlbCreaAttivitaDaCalendario})
        Me.NtsBarManager1.MaxItemId = 125
        'tlbMain
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalvaApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbFile, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecord), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaPdf), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        'tlbNuovo
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.GlyphPath = ""
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        'tlbApri
        Me.tlbApri.Caption = "Apri"
        Me.tlbApri.Glyph = CType(resources.GetObject("tlbApri.Glyph"), System.Drawing.Image)
        Me.tlbApri.GlyphPath = ""
        Me.tlbApri.Id = 27
        Me.tlbApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
        'tlbSalva
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.GlyphPath = ""
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        'tlbSalvaApri
        Me.tlbSalvaApri.Caption = "Salva chiamata senza uscire"
        Me.tlbSalvaApri.Glyph = CType(resources.GetObject("tlbSalvaApri.Glyph"), System.Drawing.Image)
        Me.tlbSalvaApri.GlyphPath = ""
        Me.tlbSalvaApri.Id = 104
        Me.tlbSalvaApri.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9))
        Me.tlbSalvaApri.Name = "tlbSalvaApri"
        Me.tlbSalvaApri.Visible = True
        'tlbRipristina
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.GlyphPath = ""
        Me.tlbRipristina.Id = 2
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        'tlbCancella
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.GlyphPath = ""
        Me.tlbCancella.Id = 3
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        'tlbZoom
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.GlyphPath = ""
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        'tlbRecordNuovo
        Me.tlbRecordNuovo.Caption = "Nuova riga"
        Me.tlbRecordNuovo.Glyph = CType(resources.GetObject("tlbRecordNuovo.Glyph"), System.Drawing.Image)
        Me.tlbRecordNuovo.GlyphPath = ""
        Me.tlbRecordNuovo.Id = 44
        Me.tlbRecordNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.tlbRecordNuovo.Name = "tlbRecordNuovo"
        Me.tlbRecordNuovo.Visible = True
        'tlbRecordSalva
        Me.tlbRecordSalva.Caption = "Salva riga"
        Me.tlbRecordSalva.Glyph = CType(resources.GetObject("tlbRecordSalva.Glyph"), System.Drawing.Image)
        Me.tlbRecordSalva.GlyphPath = ""
        Me.tlbRecordSalva.Id = 45
        Me.tlbRecordSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9))
        Me.tlbRecordSalva.Name = "tlbRecordSalva"
        Me.tlbRecordSalva.Visible = True
        'tlbRecordCancella
        Me.tlbRecordCancella.Caption = "Cancella riga"
        Me.tlbRecordCancella.Glyph = CType(resources.GetObject("tlbRecordCancella.Glyph"), System.Drawing.Image)
        Me.tlbRecordCancella.GlyphPath = ""
        Me.tlbRecordCancella.Id = 46
        Me.tlbRecordCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4))
        Me.tlbRecordCancella.Name = "tlbRecordCancella"
        Me.tlbRecordCancella.Visible = True
        'tlbRecordRipristina
        Me.tlbRecordRipristina.Caption = "Ripristina riga"
        Me.tlbRecordRipristina.Glyph = CType(resources.GetObject("tlbRecordRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRecordRipristina.GlyphPath = ""
        Me.tlbRecordRipristina.Id = 47
        Me.tlbRecordRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8))
        Me.tlbRecordRipristina.Name = "tlbRecordRipristina"
        Me.tlbRecordRipristina.Visible = True
        'tlbFile
        Me.tlbFile.Caption = "Menu chiamata"
        Me.tlbFile.GlyphPath = ""
        Me.tlbFile.Id = 67
        Me.tlbFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordRicercaLeadApp), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaDaChiamata, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriDistintaBase), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisualizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArrivoMat, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRestituzioneMat), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbFatturaChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElenco, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElencoImpegni), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOle), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContatori, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSkype)})
        Me.tlbFile.Name = "tlbFile"
        Me.tlbFile.Visible = True
        'tlbRecordRicercaLeadApp
        Me.tlbRecordRicercaLeadApp.Caption = "Ricerca Lead/apparecchio per numero di matricola"
        Me.tlbRecordRicercaLeadApp.GlyphPath = ""
        Me.tlbRecordRicercaLeadApp.Id = 98
        Me.tlbRecordRicercaLeadApp.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5))
        Me.tlbRecordRicercaLeadApp.Name = "tlbRecordRicercaLeadApp"
        Me.tlbRecordRicercaLeadApp.NTSIsCheckBox = False
        Me.tlbRecordRicercaLeadApp.Visible = True
        'tlbOffertaDaChiamata
        Me.tlbOffertaDaChiamata.Caption = "Genera offerta da chiamata..."
        Me.tlbOffertaDaChiamata.GlyphPath = ""
        Me.tlbOffertaDaChiamata.Id = 70
        Me.tlbOffertaDaChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbOffertaDaChiamata.Name = "tlbOffertaDaChiamata"
        Me.tlbOffertaDaChiamata.NTSIsCheckBox = False
        Me.tlbOffertaDaChiamata.Visible = True
        'tlbApriOfferta
        Me.tlbApriOfferta.Caption = "Apri offerta associata alla chiamata..."
        Me.tlbApriOfferta.GlyphPath = ""
        Me.tlbApriOfferta.Id = 71
        Me.tlbApriOfferta.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8))
        Me.tlbApriOfferta.Name = "tlbApriOfferta"
        Me.tlbApriOfferta.NTSIsCheckBox = False
        Me.tlbApriOfferta.Visible = True
        'tlbApriDistintaBase
        Me.tlbApriDistintaBase.Caption = "Apri Distinta Base..."
        Me.tlbApriDistintaBase.GlyphPath = ""
        Me.tlbApriDistintaBase.Id = 72
        Me.tlbApriDistintaBase.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N))
        Me.tlbApriDistintaBase.Name = "tlbApriDistintaBase"
        Me.tlbApriDistintaBase.NTSIsCheckBox = False
        Me.tlbApriDistintaBase.Visible = True
        'tlbVisualizza
        Me.tlbVisualizza.Caption = "VISUALIZZA"
        Me.tlbVisualizza.GlyphPath = ""
        Me.tlbVisualizza.Id = 79
        Me.tlbVisualizza.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiMatricola), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStoriaMov), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiContratto), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiPrepagato), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDcst)})
        Me.tlbVisualizza.Name = "tlbVisualizza"
        Me.tlbVisualizza.Visible = True
        'tlbDatiMatricola
        Me.tlbDatiMatricola.Caption = "Dati matricola/garanzia..."
        Me.tlbDatiMatricola.GlyphPath = ""
        Me.tlbDatiMatricola.Id = 78
        Me.tlbDatiMatricola.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G))
        Me.tlbDatiMatricola.Name = "tlbDatiMatricola"
        Me.tlbDatiMatricola.NTSIsCheckBox = False
        Me.tlbDatiMatricola.Visible = True
        'tlbStoriaMov
        Me.tlbStoriaMov.Caption = "Storia movimenti di magazzino..."
        Me.tlbStoriaMov.GlyphPath = ""
        Me.tlbStoriaMov.Id = 81
        Me.tlbStoriaMov.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D))
        Me.tlbStoriaMov.Name = "tlbStoriaMov"
        Me.tlbStoriaMov.NTSIsCheckBox = False
        Me.tlbStoriaMov.Visible = True
        'tlbDatiContratto
        Me.tlbDatiContratto.Caption = "Dati contratto..."
        Me.tlbDatiContratto.GlyphPath = ""
        Me.tlbDatiContratto.Id = 82
        Me.tlbDatiContratto.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T))
        Me.tlbDatiContratto.Name = "tlbDatiContratto"
        Me.tlbDatiContratto.NTSIsCheckBox = False
        Me.tlbDatiContratto.Visible = True
        'tlbDatiPrepagato
        Me.tlbDatiPrepagato.Caption = "Dati prepagato..."
        Me.tlbDatiPrepagato.GlyphPath = ""
        Me.tlbDatiPrepagato.Id = 83
        Me.tlbDatiPrepagato.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L))
        Me.tlbDatiPrepagato.Name = "tlbDatiPrepagato"
        Me.tlbDatiPrepagato.NTSIsCheckBox = False
        Me.tlbDatiPrepagato.Visible = True
        'tlbDcst
        Me.tlbDcst.Caption = "Dati contabili sintetici..."
        Me.tlbDcst.GlyphPath = ""
        Me.tlbDcst.Id = 86
        Me.tlbDcst.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6))
        Me.tlbDcst.Name = "tlbDcst"
        Me.tlbDcst.NTSIsCheckBox = False
        Me.tlbDcst.Visible = True
        'tlbArrivoMat
        Me.tlbArrivoMat.Caption = "Arrivo materiale in conto/lavoro"
        Me.tlbArrivoMat.GlyphPath = ""
        Me.tlbArrivoMat.Id = 87
        Me.tlbArrivoMat.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2))
        Me.tlbArrivoMat.Name = "tlbArrivoMat"
        Me.tlbArrivoMat.NTSIsCheckBox = False
        Me.tlbArrivoMat.Visible = True
        'tlbRestituzioneMat
        Me.tlbRestituzioneMat.Caption = "Restituzione materiale in conto/lavoro"
        Me.tlbRestituzioneMat.GlyphPath = ""
        Me.tlbRestituzioneMat.Id = 88
        Me.tlbRestituzioneMat.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3))
        Me.tlbRestituzioneMat.Name = "tlbRestituzioneMat"
        Me.tlbRestituzioneMat.NTSIsCheckBox = False
        Me.tlbRestituzioneMat.Visible = True
        'tlbFatturaChiamata
        Me.tlbFatturaChiamata.Caption = "Fattura chiamata"
        Me.tlbFatturaChiamata.GlyphPath = ""
        Me.tlbFatturaChiamata.Id = 112
        Me.tlbFatturaChiamata.Name = "tlbFatturaChiamata"
        Me.tlbFatturaChiamata.NTSIsCheckBox = False
        Me.tlbFatturaChiamata.Visible = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub
#End Region
End Class
