Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns


Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

#Region " Codice generato dalla Progettazione Windows Form "


    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCHI))
        '
        'tlbElenco
        '
        Me.tlbElenco.Caption = "Elenco documenti di magazzino associati..."
        Me.tlbElenco.GlyphPath = ""
        Me.tlbElenco.Id = 84
        Me.tlbElenco.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H))
        Me.tlbElenco.Name = "tlbElenco"
        Me.tlbElenco.NTSIsCheckBox = False
        Me.tlbElenco.Visible = True
        '
        'tlbElencoImpegni
        '
        Me.tlbElencoImpegni.Caption = "Elenco Impegni associati..."
        Me.tlbElencoImpegni.GlyphPath = ""
        Me.tlbElencoImpegni.Id = 85
        Me.tlbElencoImpegni.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B))
        Me.tlbElencoImpegni.Name = "tlbElencoImpegni"
        Me.tlbElencoImpegni.NTSIsCheckBox = False
        Me.tlbElencoImpegni.Visible = True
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
        Me.tlbContatori.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7))
        Me.tlbContatori.Name = "tlbContatori"
        Me.tlbContatori.NTSIsCheckBox = False
        Me.tlbContatori.Visible = True
        '
        'tlbSkype
        '
        Me.tlbSkype.Caption = "Chiama con Skype"
        Me.tlbSkype.GlyphPath = ""
        Me.tlbSkype.Id = 115
        Me.tlbSkype.Name = "tlbSkype"
        Me.tlbSkype.Visible = True
        '
        'tlbRecord
        '
        Me.tlbRecord.Caption = "Menu attività"
        Me.tlbRecord.GlyphPath = ""
        Me.tlbRecord.Id = 69
        Me.tlbRecord.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordNuovaEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordNote, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbRecordZoomOperatore, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordOffertaDaChiamata, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordApriOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRecordAggancia), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicambi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCreaAttivitaDaCalendario, True)})
        Me.tlbRecord.Name = "tlbRecord"
        Me.tlbRecord.Visible = True
        '
        'tlbRecordNuovaEmail
        '
        Me.tlbRecordNuovaEmail.Caption = "Nuova e-mail..."
        Me.tlbRecordNuovaEmail.GlyphPath = ""
        Me.tlbRecordNuovaEmail.Id = 92
        Me.tlbRecordNuovaEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6))
        Me.tlbRecordNuovaEmail.Name = "tlbRecordNuovaEmail"
        Me.tlbRecordNuovaEmail.NTSIsCheckBox = False
        Me.tlbRecordNuovaEmail.Visible = True
        '
        'tlbRecordNote
        '
        Me.tlbRecordNote.Caption = "Note riga ricambio"
        Me.tlbRecordNote.GlyphPath = ""
        Me.tlbRecordNote.Id = 96
        Me.tlbRecordNote.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z))
        Me.tlbRecordNote.Name = "tlbRecordNote"
        Me.tlbRecordNote.NTSIsCheckBox = False
        Me.tlbRecordNote.Visible = True
        '
        'tlbRecordZoomOperatore
        '
        Me.tlbRecordZoomOperatore.Caption = "Ricerca operatore disponibile"
        Me.tlbRecordZoomOperatore.GlyphPath = ""
        Me.tlbRecordZoomOperatore.Id = 97
        Me.tlbRecordZoomOperatore.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5))
        Me.tlbRecordZoomOperatore.Name = "tlbRecordZoomOperatore"
        Me.tlbRecordZoomOperatore.NTSIsCheckBox = False
        Me.tlbRecordZoomOperatore.Visible = False
        '
        'tlbRecordOffertaDaChiamata
        '
        Me.tlbRecordOffertaDaChiamata.Caption = "Genera offerta da attività da svolgere..."
        Me.tlbRecordOffertaDaChiamata.GlyphPath = ""
        Me.tlbRecordOffertaDaChiamata.Id = 99
        Me.tlbRecordOffertaDaChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O))
        Me.tlbRecordOffertaDaChiamata.Name = "tlbRecordOffertaDaChiamata"
        Me.tlbRecordOffertaDaChiamata.NTSIsCheckBox = False
        Me.tlbRecordOffertaDaChiamata.Visible = True
        '
        'tlbRecordApriOfferta
        '
        Me.tlbRecordApriOfferta.Caption = "Apri offerta associata all'attività da svolgere..."
        Me.tlbRecordApriOfferta.GlyphPath = ""
        Me.tlbRecordApriOfferta.Id = 100
        Me.tlbRecordApriOfferta.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A))
        Me.tlbRecordApriOfferta.Name = "tlbRecordApriOfferta"
        Me.tlbRecordApriOfferta.NTSIsCheckBox = False
        Me.tlbRecordApriOfferta.Visible = True
        '
        'tlbRecordAggancia
        '
        Me.tlbRecordAggancia.Caption = "Aggancia ad Offerta..."
        Me.tlbRecordAggancia.GlyphPath = ""
        Me.tlbRecordAggancia.Id = 101
        Me.tlbRecordAggancia.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.tlbRecordAggancia.Name = "tlbRecordAggancia"
        Me.tlbRecordAggancia.NTSIsCheckBox = False
        Me.tlbRecordAggancia.Visible = True
        '
        'tlbRicambi
        '
        Me.tlbRicambi.Caption = "RICAMBI"
        Me.tlbRicambi.GlyphPath = ""
        Me.tlbRicambi.Id = 116
        Me.tlbRicambi.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicSelAll), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicDeselAll), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCaricaRicDaModello, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCollegamenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpegnaRicambi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbScaricaRicambi), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAddebitaMaterialiaCli)})
        Me.tlbRicambi.Name = "tlbRicambi"
        Me.tlbRicambi.Visible = True
        '
        'tlbRicSelAll
        '
        Me.tlbRicSelAll.Caption = "Seleziona tutto"
        Me.tlbRicSelAll.GlyphPath = ""
        Me.tlbRicSelAll.Id = 117
        Me.tlbRicSelAll.Name = "tlbRicSelAll"
        Me.tlbRicSelAll.NTSIsCheckBox = False
        Me.tlbRicSelAll.Visible = True
        '
        'tlbRicDeselAll
        '
        Me.tlbRicDeselAll.Caption = "Deseleziona tutto"
        Me.tlbRicDeselAll.GlyphPath = ""
        Me.tlbRicDeselAll.Id = 118
        Me.tlbRicDeselAll.Name = "tlbRicDeselAll"
        Me.tlbRicDeselAll.NTSIsCheckBox = False
        Me.tlbRicDeselAll.Visible = True
        '
        'tlbCaricaRicDaModello
        '
        Me.tlbCaricaRicDaModello.Caption = "Carica da distinta"
        Me.tlbCaricaRicDaModello.GlyphPath = ""
        Me.tlbCaricaRicDaModello.Id = 119
        Me.tlbCaricaRicDaModello.Name = "tlbCaricaRicDaModello"
        Me.tlbCaricaRicDaModello.NTSIsCheckBox = False
        Me.tlbCaricaRicDaModello.Visible = True
        '
        'tlbCollegamenti
        '
        Me.tlbCollegamenti.Caption = "Impegni/scarichi collegati"
        Me.tlbCollegamenti.GlyphPath = ""
        Me.tlbCollegamenti.Id = 120
        Me.tlbCollegamenti.Name = "tlbCollegamenti"
        Me.tlbCollegamenti.NTSIsCheckBox = False
        Me.tlbCollegamenti.Visible = True
        '
        'tlbImpegnaRicambi
        '
        Me.tlbImpegnaRicambi.Caption = "Impegna materiali"
        Me.tlbImpegnaRicambi.GlyphPath = ""
        Me.tlbImpegnaRicambi.Id = 121
        Me.tlbImpegnaRicambi.Name = "tlbImpegnaRicambi"
        Me.tlbImpegnaRicambi.NTSIsCheckBox = False
        Me.tlbImpegnaRicambi.Visible = True
        '
        'tlbScaricaRicambi
        '
        Me.tlbScaricaRicambi.Caption = "Scarica materiali"
        Me.tlbScaricaRicambi.GlyphPath = ""
        Me.tlbScaricaRicambi.Id = 122
        Me.tlbScaricaRicambi.Name = "tlbScaricaRicambi"
        Me.tlbScaricaRicambi.NTSIsCheckBox = False
        Me.tlbScaricaRicambi.Visible = True
        '
        'tlbAddebitaMaterialiaCli
        '
        Me.tlbAddebitaMaterialiaCli.Caption = "Addebita materiali al cliente"
        Me.tlbAddebitaMaterialiaCli.GlyphPath = ""
        Me.tlbAddebitaMaterialiaCli.Id = 123
        Me.tlbAddebitaMaterialiaCli.Name = "tlbAddebitaMaterialiaCli"
        Me.tlbAddebitaMaterialiaCli.NTSIsCheckBox = False
        Me.tlbAddebitaMaterialiaCli.Visible = True
        '
        'tlbCreaAttivitaDaCalendario
        '
        Me.tlbCreaAttivitaDaCalendario.Caption = "Crea Attività da svolgere da calendario"
        Me.tlbCreaAttivitaDaCalendario.GlyphPath = ""
        Me.tlbCreaAttivitaDaCalendario.Id = 124
        Me.tlbCreaAttivitaDaCalendario.Name = "tlbCreaAttivitaDaCalendario"
        Me.tlbCreaAttivitaDaCalendario.NTSIsCheckBox = False
        Me.tlbCreaAttivitaDaCalendario.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.GlyphPath = ""
        Me.tlbStrumenti.Id = 22
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaIntStampante), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaIntVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaIntStampanteTutti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaIntVideoTutti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaConStampante), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaConVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPropRespRepTec, True)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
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
        'tlbStampaIntStampante
        '
        Me.tlbStampaIntStampante.Caption = "Stampa rapporto di intervento su stampante"
        Me.tlbStampaIntStampante.GlyphPath = ""
        Me.tlbStampaIntStampante.Id = 106
        Me.tlbStampaIntStampante.Name = "tlbStampaIntStampante"
        Me.tlbStampaIntStampante.NTSIsCheckBox = False
        Me.tlbStampaIntStampante.Visible = True
        '
        'tlbStampaIntVideo
        '
        Me.tlbStampaIntVideo.Caption = "Stampa rapporto di intervento a video"
        Me.tlbStampaIntVideo.GlyphPath = ""
        Me.tlbStampaIntVideo.Id = 107
        Me.tlbStampaIntVideo.Name = "tlbStampaIntVideo"
        Me.tlbStampaIntVideo.NTSIsCheckBox = False
        Me.tlbStampaIntVideo.Visible = True
        '
        'tlbStampaIntStampanteTutti
        '
        Me.tlbStampaIntStampanteTutti.Caption = "Stampa rapporto di intervento su stampante (tutti)"
        Me.tlbStampaIntStampanteTutti.GlyphPath = ""
        Me.tlbStampaIntStampanteTutti.Id = 108
        Me.tlbStampaIntStampanteTutti.Name = "tlbStampaIntStampanteTutti"
        Me.tlbStampaIntStampanteTutti.NTSIsCheckBox = False
        Me.tlbStampaIntStampanteTutti.Visible = True
        '
        'tlbStampaIntVideoTutti
        '
        Me.tlbStampaIntVideoTutti.Caption = "Stampa rapporto di intervento a video (tutti)"
        Me.tlbStampaIntVideoTutti.GlyphPath = ""
        Me.tlbStampaIntVideoTutti.Id = 109
        Me.tlbStampaIntVideoTutti.Name = "tlbStampaIntVideoTutti"
        Me.tlbStampaIntVideoTutti.NTSIsCheckBox = False
        Me.tlbStampaIntVideoTutti.Visible = True
        '
        'tlbStampaConStampante
        '
        Me.tlbStampaConStampante.Caption = "Stampa consuntivo attività su stampante"
        Me.tlbStampaConStampante.GlyphPath = ""
        Me.tlbStampaConStampante.Id = 110
        Me.tlbStampaConStampante.Name = "tlbStampaConStampante"
        Me.tlbStampaConStampante.NTSIsCheckBox = False
        Me.tlbStampaConStampante.Visible = True
        '
        'tlbStampaConVideo
        '
        Me.tlbStampaConVideo.Caption = "Stampa consuntivo attività a video"
        Me.tlbStampaConVideo.GlyphPath = ""
        Me.tlbStampaConVideo.Id = 111
        Me.tlbStampaConVideo.Name = "tlbStampaConVideo"
        Me.tlbStampaConVideo.NTSIsCheckBox = False
        Me.tlbStampaConVideo.Visible = True
        '
        'tlbPropRespRepTec
        '
        Me.tlbPropRespRepTec.Caption = "Proponi resp. reparto tecnico su nuova chiamata"
        Me.tlbPropRespRepTec.GlyphPath = ""
        Me.tlbPropRespRepTec.Id = 113
        Me.tlbPropRespRepTec.Name = "tlbPropRespRepTec"
        Me.tlbPropRespRepTec.NTSIsCheckBox = True
        Me.tlbPropRespRepTec.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.GlyphPath = ""
        Me.tlbStampa.Id = 48
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.GlyphPath = ""
        Me.tlbStampaVideo.Id = 49
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbStampaPdf
        '
        Me.tlbStampaPdf.Caption = "Stampa PDF"
        Me.tlbStampaPdf.Glyph = CType(resources.GetObject("tlbStampaPdf.Glyph"), System.Drawing.Image)
        Me.tlbStampaPdf.GlyphPath = ""
        Me.tlbStampaPdf.Id = 114
        Me.tlbStampaPdf.Name = "tlbStampaPdf"
        Me.tlbStampaPdf.Visible = True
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
        'tlbRecordApriEmail
        '
        Me.tlbRecordApriEmail.Caption = "Apri e-mail..."
        Me.tlbRecordApriEmail.GlyphPath = ""
        Me.tlbRecordApriEmail.Id = 93
        Me.tlbRecordApriEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7))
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
        'pnTop
        '
        Me.pnTop.AllowDrop = True
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.edOp_codchia)
        Me.pnTop.Controls.Add(Me.lbNnc_tpdetcan)
        Me.pnTop.Controls.Add(Me.lbOp_codchia)
        Me.pnTop.Controls.Add(Me.cbOp_prior)
        Me.pnTop.Controls.Add(Me.lbOp_datchia)
        Me.pnTop.Controls.Add(Me.edXx_orachia)
        Me.pnTop.Controls.Add(Me.edOp_datchia)
        Me.pnTop.Controls.Add(Me.cbOp_status)
        Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 30)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(780, 33)
        Me.pnTop.TabIndex = 42
        '
        'edOp_codchia
        '
        Me.edOp_codchia.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.edOp_codchia.EditValue = "0"
        Me.edOp_codchia.Location = New System.Drawing.Point(106, 5)
        Me.edOp_codchia.Name = "edOp_codchia"
        Me.edOp_codchia.NTSDbField = ""
        Me.edOp_codchia.NTSFormat = "0"
        Me.edOp_codchia.NTSForzaVisZoom = False
        Me.edOp_codchia.NTSOldValue = "0"
        Me.edOp_codchia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edOp_codchia.Properties.Appearance.Options.UseFont = True
        Me.edOp_codchia.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codchia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codchia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codchia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codchia.Properties.AutoHeight = False
        Me.edOp_codchia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codchia.Properties.MaxLength = 65536
        Me.edOp_codchia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codchia.Size = New System.Drawing.Size(111, 20)
        Me.edOp_codchia.TabIndex = 45
        '
        'lbNnc_tpdetcan
        '
        Me.lbNnc_tpdetcan.AutoSize = True
        Me.lbNnc_tpdetcan.BackColor = System.Drawing.Color.Transparent
        Me.lbNnc_tpdetcan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbNnc_tpdetcan.Location = New System.Drawing.Point(465, 8)
        Me.lbNnc_tpdetcan.Name = "lbNnc_tpdetcan"
        Me.lbNnc_tpdetcan.NTSDbField = ""
        Me.lbNnc_tpdetcan.Size = New System.Drawing.Size(98, 13)
        Me.lbNnc_tpdetcan.TabIndex = 103
        Me.lbNnc_tpdetcan.Text = "Priorità / Status"
        Me.lbNnc_tpdetcan.Tooltip = ""
        Me.lbNnc_tpdetcan.UseMnemonic = False
        '
        'lbOp_codchia
        '
        Me.lbOp_codchia.AutoSize = True
        Me.lbOp_codchia.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codchia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbOp_codchia.Location = New System.Drawing.Point(12, 8)
        Me.lbOp_codchia.Name = "lbOp_codchia"
        Me.lbOp_codchia.NTSDbField = ""
        Me.lbOp_codchia.Size = New System.Drawing.Size(84, 13)
        Me.lbOp_codchia.TabIndex = 44
        Me.lbOp_codchia.Text = "ID CHIAMATA"
        Me.lbOp_codchia.Tooltip = ""
        Me.lbOp_codchia.UseMnemonic = False
        '
        'cbOp_prior
        '
        Me.cbOp_prior.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbOp_prior.DataSource = Nothing
        Me.cbOp_prior.DisplayMember = ""
        Me.cbOp_prior.Location = New System.Drawing.Point(573, 5)
        Me.cbOp_prior.Name = "cbOp_prior"
        Me.cbOp_prior.NTSDbField = ""
        Me.cbOp_prior.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cbOp_prior.Properties.Appearance.Options.UseFont = True
        Me.cbOp_prior.Properties.AutoHeight = False
        Me.cbOp_prior.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbOp_prior.Properties.DropDownRows = 30
        Me.cbOp_prior.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbOp_prior.SelectedValue = ""
        Me.cbOp_prior.Size = New System.Drawing.Size(80, 20)
        Me.cbOp_prior.TabIndex = 102
        Me.cbOp_prior.ValueMember = ""
        '
        'lbOp_datchia
        '
        Me.lbOp_datchia.AutoSize = True
        Me.lbOp_datchia.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_datchia.Location = New System.Drawing.Point(225, 8)
        Me.lbOp_datchia.Name = "lbOp_datchia"
        Me.lbOp_datchia.NTSDbField = ""
        Me.lbOp_datchia.Size = New System.Drawing.Size(97, 13)
        Me.lbOp_datchia.TabIndex = 2
        Me.lbOp_datchia.Text = "Data/Ora ricezione"
        Me.lbOp_datchia.Tooltip = ""
        Me.lbOp_datchia.UseMnemonic = False
        '
        'edXx_orachia
        '
        Me.edXx_orachia.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.edXx_orachia.EditValue = "0"
        Me.edXx_orachia.Location = New System.Drawing.Point(410, 5)
        Me.edXx_orachia.Name = "edXx_orachia"
        Me.edXx_orachia.NTSDbField = ""
        Me.edXx_orachia.NTSFormat = "0"
        Me.edXx_orachia.NTSForzaVisZoom = False
        Me.edXx_orachia.NTSOldValue = ""
        Me.edXx_orachia.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_orachia.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_orachia.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_orachia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_orachia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_orachia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_orachia.Properties.AutoHeight = False
        Me.edXx_orachia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_orachia.Properties.MaxLength = 65536
        Me.edXx_orachia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_orachia.Size = New System.Drawing.Size(46, 20)
        Me.edXx_orachia.TabIndex = 58
        '
        'edOp_datchia
        '
        Me.edOp_datchia.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_datchia.EditValue = "01/01/2008"
        Me.edOp_datchia.Location = New System.Drawing.Point(326, 5)
        Me.edOp_datchia.Name = "edOp_datchia"
        Me.edOp_datchia.NTSDbField = ""
        Me.edOp_datchia.NTSForzaVisZoom = False
        Me.edOp_datchia.NTSOldValue = "01/01/2008"
        Me.edOp_datchia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_datchia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_datchia.Properties.AutoHeight = False
        Me.edOp_datchia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_datchia.Properties.MaxLength = 65536
        Me.edOp_datchia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_datchia.Size = New System.Drawing.Size(79, 20)
        Me.edOp_datchia.TabIndex = 7
        '
        'cbOp_status
        '
        Me.cbOp_status.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbOp_status.DataSource = Nothing
        Me.cbOp_status.DisplayMember = ""
        Me.cbOp_status.Location = New System.Drawing.Point(659, 5)
        Me.cbOp_status.Name = "cbOp_status"
        Me.cbOp_status.NTSDbField = ""
        Me.cbOp_status.Properties.AutoHeight = False
        Me.cbOp_status.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbOp_status.Properties.DropDownRows = 30
        Me.cbOp_status.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbOp_status.SelectedValue = ""
        Me.cbOp_status.Size = New System.Drawing.Size(106, 20)
        Me.cbOp_status.TabIndex = 105
        Me.cbOp_status.ValueMember = ""
        '
        'edOp_codperv
        '
        Me.edOp_codperv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edOp_codperv.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codperv.EditValue = "0"
        Me.edOp_codperv.Location = New System.Drawing.Point(75, 174)
        Me.edOp_codperv.Name = "edOp_codperv"
        Me.edOp_codperv.NTSDbField = ""
        Me.edOp_codperv.NTSFormat = "0"
        Me.edOp_codperv.NTSForzaVisZoom = False
        Me.edOp_codperv.NTSOldValue = ""
        Me.edOp_codperv.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codperv.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codperv.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codperv.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codperv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codperv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codperv.Properties.AutoHeight = False
        Me.edOp_codperv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codperv.Properties.MaxLength = 65536
        Me.edOp_codperv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codperv.Size = New System.Drawing.Size(44, 20)
        Me.edOp_codperv.TabIndex = 73
        '
        'lbOp_opricc
        '
        Me.lbOp_opricc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbOp_opricc.AutoSize = True
        Me.lbOp_opricc.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_opricc.Location = New System.Drawing.Point(9, 155)
        Me.lbOp_opricc.Name = "lbOp_opricc"
        Me.lbOp_opricc.NTSDbField = ""
        Me.lbOp_opricc.Size = New System.Drawing.Size(55, 13)
        Me.lbOp_opricc.TabIndex = 65
        Me.lbOp_opricc.Text = "Ricevente"
        Me.lbOp_opricc.Tooltip = ""
        Me.lbOp_opricc.UseMnemonic = False
        '
        'lbXx_opricc
        '
        Me.lbXx_opricc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbXx_opricc.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opricc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opricc.Location = New System.Drawing.Point(125, 152)
        Me.lbXx_opricc.Name = "lbXx_opricc"
        Me.lbXx_opricc.NTSDbField = ""
        Me.lbXx_opricc.Size = New System.Drawing.Size(228, 20)
        Me.lbXx_opricc.TabIndex = 67
        Me.lbXx_opricc.Tooltip = ""
        Me.lbXx_opricc.UseMnemonic = False
        '
        'edOp_opricc
        '
        Me.edOp_opricc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edOp_opricc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_opricc.EditValue = "0"
        Me.edOp_opricc.Location = New System.Drawing.Point(75, 152)
        Me.edOp_opricc.Name = "edOp_opricc"
        Me.edOp_opricc.NTSDbField = ""
        Me.edOp_opricc.NTSFormat = "0"
        Me.edOp_opricc.NTSForzaVisZoom = False
        Me.edOp_opricc.NTSOldValue = ""
        Me.edOp_opricc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_opricc.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_opricc.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_opricc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_opricc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_opricc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_opricc.Properties.AutoHeight = False
        Me.edOp_opricc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_opricc.Properties.MaxLength = 65536
        Me.edOp_opricc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_opricc.Size = New System.Drawing.Size(44, 20)
        Me.edOp_opricc.TabIndex = 68
        '
        'lbOp_codperv
        '
        Me.lbOp_codperv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbOp_codperv.AutoSize = True
        Me.lbOp_codperv.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codperv.Location = New System.Drawing.Point(9, 177)
        Me.lbOp_codperv.Name = "lbOp_codperv"
        Me.lbOp_codperv.NTSDbField = ""
        Me.lbOp_codperv.Size = New System.Drawing.Size(68, 13)
        Me.lbOp_codperv.TabIndex = 71
        Me.lbOp_codperv.Text = "Mod. acquis."
        Me.lbOp_codperv.Tooltip = ""
        Me.lbOp_codperv.UseMnemonic = False
        '
        'lbXx_codperv
        '
        Me.lbXx_codperv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbXx_codperv.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codperv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codperv.Location = New System.Drawing.Point(125, 175)
        Me.lbXx_codperv.Name = "lbXx_codperv"
        Me.lbXx_codperv.NTSDbField = ""
        Me.lbXx_codperv.Size = New System.Drawing.Size(228, 20)
        Me.lbXx_codperv.TabIndex = 72
        Me.lbXx_codperv.Tooltip = ""
        Me.lbXx_codperv.UseMnemonic = False
        '
        'cmdDatiLead
        '
        Me.cmdDatiLead.ImagePath = ""
        Me.cmdDatiLead.ImageText = ""
        Me.cmdDatiLead.Location = New System.Drawing.Point(196, 28)
        Me.cmdDatiLead.Name = "cmdDatiLead"
        Me.cmdDatiLead.NTSContextMenu = Nothing
        Me.cmdDatiLead.Size = New System.Drawing.Size(21, 20)
        Me.cmdDatiLead.TabIndex = 74
        Me.cmdDatiLead.Text = "..."
        '
        'lbXx_codlead
        '
        Me.lbXx_codlead.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lbXx_codlead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codlead.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbXx_codlead.ForeColor = System.Drawing.Color.Yellow
        Me.lbXx_codlead.Location = New System.Drawing.Point(221, 4)
        Me.lbXx_codlead.Name = "lbXx_codlead"
        Me.lbXx_codlead.NTSDbField = ""
        Me.lbXx_codlead.Size = New System.Drawing.Size(299, 46)
        Me.lbXx_codlead.TabIndex = 47
        Me.lbXx_codlead.Text = "Descrizione Lead" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Città Lead" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Indirizzo Le" & _
            "ad"
        Me.lbXx_codlead.Tooltip = ""
        Me.lbXx_codlead.UseMnemonic = False
        '
        'edOp_codlead
        '
        Me.edOp_codlead.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edOp_codlead.EditValue = "0"
        Me.edOp_codlead.Location = New System.Drawing.Point(133, 4)
        Me.edOp_codlead.Name = "edOp_codlead"
        Me.edOp_codlead.NTSDbField = ""
        Me.edOp_codlead.NTSFormat = "0"
        Me.edOp_codlead.NTSForzaVisZoom = False
        Me.edOp_codlead.NTSOldValue = ""
        Me.edOp_codlead.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codlead.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edOp_codlead.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codlead.Properties.Appearance.Options.UseFont = True
        Me.edOp_codlead.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codlead.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codlead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codlead.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codlead.Properties.AutoHeight = False
        Me.edOp_codlead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codlead.Properties.MaxLength = 65536
        Me.edOp_codlead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codlead.Size = New System.Drawing.Size(84, 20)
        Me.edOp_codlead.TabIndex = 72
        '
        'lbGoldenList
        '
        Me.lbGoldenList.AutoSize = True
        Me.lbGoldenList.BackColor = System.Drawing.Color.Transparent
        Me.lbGoldenList.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbGoldenList.ForeColor = System.Drawing.Color.Red
        Me.lbGoldenList.Location = New System.Drawing.Point(55, 7)
        Me.lbGoldenList.Name = "lbGoldenList"
        Me.lbGoldenList.NTSDbField = ""
        Me.lbGoldenList.Size = New System.Drawing.Size(44, 13)
        Me.lbGoldenList.TabIndex = 73
        Me.lbGoldenList.Text = "G.L. 'A'"
        Me.lbGoldenList.Tooltip = ""
        Me.lbGoldenList.UseMnemonic = False
        '
        'lbOp_codlead
        '
        Me.lbOp_codlead.AutoSize = True
        Me.lbOp_codlead.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codlead.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbOp_codlead.Location = New System.Drawing.Point(9, 7)
        Me.lbOp_codlead.Name = "lbOp_codlead"
        Me.lbOp_codlead.NTSDbField = ""
        Me.lbOp_codlead.Size = New System.Drawing.Size(35, 13)
        Me.lbOp_codlead.TabIndex = 71
        Me.lbOp_codlead.Text = "LEAD"
        Me.lbOp_codlead.Tooltip = ""
        Me.lbOp_codlead.UseMnemonic = False
        '
        'tsGchi
        '
        Me.tsGchi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsGchi.Location = New System.Drawing.Point(0, 63)
        Me.tsGchi.Name = "tsGchi"
        Me.tsGchi.SelectedTabPage = Me.NtsTabPage2
        Me.tsGchi.Size = New System.Drawing.Size(780, 479)
        Me.tsGchi.TabIndex = 43
        Me.tsGchi.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage5, Me.NtsTabPage6})
        Me.tsGchi.Text = "NtsTabControl1"
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.spRich)
        Me.NtsTabPage2.Controls.Add(Me.pnRicambi)
        Me.NtsTabPage2.Controls.Add(Me.pnTabPag2Bottom)
        Me.NtsTabPage2.Controls.Add(Me.pnTabPag2Top)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(771, 449)
        Me.NtsTabPage2.Text = "&2 Attività"
        '
        'spRich
        '
        Me.spRich.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.spRich.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.spRich.Dock = System.Windows.Forms.DockStyle.Top
        Me.spRich.Location = New System.Drawing.Point(0, 302)
        Me.spRich.Name = "spRich"
        Me.spRich.Size = New System.Drawing.Size(771, 4)
        Me.spRich.TabIndex = 117
        Me.spRich.TabStop = False
        '
        'pnRicambi
        '
        Me.pnRicambi.AllowDrop = True
        Me.pnRicambi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnRicambi.Appearance.Options.UseBackColor = True
        Me.pnRicambi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnRicambi.Controls.Add(Me.grNnricambi)
        Me.pnRicambi.Controls.Add(Me.pnTabPag4Top)
        Me.pnRicambi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnRicambi.Location = New System.Drawing.Point(0, 302)
        Me.pnRicambi.Name = "pnRicambi"
        Me.pnRicambi.NTSActiveTrasparency = True
        Me.pnRicambi.Size = New System.Drawing.Size(771, 147)
        Me.pnRicambi.TabIndex = 116
        Me.pnRicambi.Text = "NtsPanel1"
        '
        'grNnricambi
        '
        Me.grNnricambi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grNnricambi.EmbeddedNavigator.Name = ""
        Me.grNnricambi.Location = New System.Drawing.Point(0, 27)
    End Sub
#End Region

End Class
