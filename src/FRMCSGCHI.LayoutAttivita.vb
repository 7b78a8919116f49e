Partial Public Class FRMCSGCHI
	Inherits FRM__CHIL

	Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCHI))
		'acd_tipoadde
		Me.acd_tipoadde.OptionsFilter.AllowFilter = False
		Me.acd_tipoadde.Visible = True
		Me.acd_tipoadde.VisibleIndex = 13
		Me.acd_tipoadde.Width = 105
		'xxx_quant
		Me.xxx_quant.AppearanceCell.Options.UseBackColor = True
		Me.xxx_quant.AppearanceCell.Options.UseTextOptions = True
		Me.xxx_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.xxx_quant.Caption = "Quantità Eseguita"
		Me.xxx_quant.Enabled = True
		Me.xxx_quant.FieldName = "xxx_quant"
		Me.xxx_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.xxx_quant.Name = "xxx_quant"
		Me.xxx_quant.NTSRepositoryComboBox = Nothing
		Me.xxx_quant.NTSRepositoryItemCheck = Nothing
		Me.xxx_quant.NTSRepositoryItemMemo = Nothing
		Me.xxx_quant.NTSRepositoryItemText = Nothing
		Me.xxx_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.xxx_quant.OptionsFilter.AllowFilter = False
		Me.xxx_quant.Visible = True
		Me.xxx_quant.VisibleIndex = 14
		Me.xxx_quant.Width = 78
		'acd_prezzo
		Me.acd_prezzo.AppearanceCell.Options.UseBackColor = True
		Me.acd_prezzo.AppearanceCell.Options.UseTextOptions = True
		Me.acd_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.acd_prezzo.Caption = "Costo un. Eseguita"
		Me.acd_prezzo.Enabled = True
		Me.acd_prezzo.FieldName = "acd_prezzo"
		Me.acd_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_prezzo.Name = "acd_prezzo"
		Me.acd_prezzo.NTSRepositoryComboBox = Nothing
		Me.acd_prezzo.NTSRepositoryItemCheck = Nothing
		Me.acd_prezzo.NTSRepositoryItemMemo = Nothing
		Me.acd_prezzo.NTSRepositoryItemText = Nothing
		Me.acd_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.acd_prezzo.OptionsFilter.AllowFilter = False
		Me.acd_prezzo.Visible = True
		Me.acd_prezzo.VisibleIndex = 15
		'acd_valore
		Me.acd_valore.AppearanceCell.Options.UseBackColor = True
		Me.acd_valore.AppearanceCell.Options.UseTextOptions = True
		Me.acd_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.acd_valore.Caption = "Valore Eseguita"
		Me.acd_valore.Enabled = True
		Me.acd_valore.FieldName = "acd_valore"
		Me.acd_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_valore.Name = "acd_valore"
		Me.acd_valore.NTSRepositoryComboBox = Nothing
		Me.acd_valore.NTSRepositoryItemCheck = Nothing
		Me.acd_valore.NTSRepositoryItemMemo = Nothing
		Me.acd_valore.NTSRepositoryItemText = Nothing
		Me.acd_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.acd_valore.OptionsFilter.AllowFilter = False
		Me.acd_valore.Visible = True
		Me.acd_valore.VisibleIndex = 16
		'xxx_quantfa
		Me.xxx_quantfa.AppearanceCell.Options.UseBackColor = True
		Me.xxx_quantfa.AppearanceCell.Options.UseTextOptions = True
		Me.xxx_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.xxx_quantfa.Caption = "Qtà fatt. Eseguita"
		Me.xxx_quantfa.Enabled = True
		Me.xxx_quantfa.FieldName = "xxx_quantfa"
		Me.xxx_quantfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.xxx_quantfa.Name = "xxx_quantfa"
		Me.xxx_quantfa.NTSRepositoryComboBox = Nothing
		Me.xxx_quantfa.NTSRepositoryItemCheck = Nothing
		Me.xxx_quantfa.NTSRepositoryItemMemo = Nothing
		Me.xxx_quantfa.NTSRepositoryItemText = Nothing
		Me.xxx_quantfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.xxx_quantfa.OptionsFilter.AllowFilter = False
		Me.xxx_quantfa.Visible = True
		Me.xxx_quantfa.VisibleIndex = 17
		'acd_prezzofa
		Me.acd_prezzofa.AppearanceCell.Options.UseBackColor = True
		Me.acd_prezzofa.AppearanceCell.Options.UseTextOptions = True
		Me.acd_prezzofa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.acd_prezzofa.Caption = "Prezzo fatt. Eseguita"
		Me.acd_prezzofa.Enabled = True
		Me.acd_prezzofa.FieldName = "acd_prezzofa"
		Me.acd_prezzofa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_prezzofa.Name = "acd_prezzofa"
		Me.acd_prezzofa.NTSRepositoryComboBox = Nothing
		Me.acd_prezzofa.NTSRepositoryItemCheck = Nothing
		Me.acd_prezzofa.NTSRepositoryItemMemo = Nothing
		Me.acd_prezzofa.NTSRepositoryItemText = Nothing
		Me.acd_prezzofa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.acd_prezzofa.OptionsFilter.AllowFilter = False
		Me.acd_prezzofa.Visible = True
		Me.acd_prezzofa.VisibleIndex = 18
		'acd_valorefa
		Me.acd_valorefa.AppearanceCell.Options.UseBackColor = True
		Me.acd_valorefa.AppearanceCell.Options.UseTextOptions = True
		Me.acd_valorefa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.acd_valorefa.Caption = "Valore fatt. Eseguita"
		Me.acd_valorefa.Enabled = True
		Me.acd_valorefa.FieldName = "acd_valorefa"
		Me.acd_valorefa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_valorefa.Name = "acd_valorefa"
		Me.acd_valorefa.NTSRepositoryComboBox = Nothing
		Me.acd_valorefa.NTSRepositoryItemCheck = Nothing
		Me.acd_valorefa.NTSRepositoryItemMemo = Nothing
		Me.acd_valorefa.NTSRepositoryItemText = Nothing
		Me.acd_valorefa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.acd_valorefa.OptionsFilter.AllowFilter = False
		Me.acd_valorefa.Visible = True
		Me.acd_valorefa.VisibleIndex = 19
		'pnTabPag2Top
		Me.pnTabPag2Top.AllowDrop = True
		Me.pnTabPag2Top.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnTabPag2Top.Appearance.Options.UseBackColor = True
		Me.pnTabPag2Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_codtaco)
		Me.pnTabPag2Top.Controls.Add(Me.ckAp_conferm)
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_idprepag)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_idprepag)
		Me.pnTabPag2Top.Controls.Add(Me.fmEseguita)
		Me.pnTabPag2Top.Controls.Add(Me.lbDescrAttprevc)
		Me.pnTabPag2Top.Controls.Add(Me.fmPrevista)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_codtchi)
		Me.pnTabPag2Top.Controls.Add(Me.lbXx_apcodtchi)
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_codtchi)
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_oggetto)
		Me.pnTabPag2Top.Controls.Add(Me.cmdSvolSucc)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_oggetto)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_luogo)
		Me.pnTabPag2Top.Controls.Add(Me.cmdSvolPrec)
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_luogo)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_codtaco)
		Me.pnTabPag2Top.Controls.Add(Me.edAp_persona)
		Me.pnTabPag2Top.Controls.Add(Me.lbXx_apcodtaco)
		Me.pnTabPag2Top.Controls.Add(Me.lbAp_persona)
		Me.pnTabPag2Top.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnTabPag2Top.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnTabPag2Top.Location = New System.Drawing.Point(0, 0)
		Me.pnTabPag2Top.Name = "pnTabPag2Top"
		Me.pnTabPag2Top.NTSActiveTrasparency = True
		Me.pnTabPag2Top.Size = New System.Drawing.Size(771, 184)
		Me.pnTabPag2Top.TabIndex = 1
		Me.pnTabPag2Top.Text = "NtsPanel1"
		'lbAp_codtaco
		Me.lbAp_codtaco.AutoSize = True
		Me.lbAp_codtaco.BackColor = System.Drawing.Color.Transparent
		Me.lbAp_codtaco.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lbAp_codtaco.Location = New System.Drawing.Point(399, 9)
		Me.lbAp_codtaco.Name = "lbAp_codtaco"
		Me.lbAp_codtaco.NTSDbField = ""
		Me.lbAp_codtaco.Size = New System.Drawing.Size(50, 13)
		Me.lbAp_codtaco.TabIndex = 156
		Me.lbAp_codtaco.Text = "Attività"
		Me.lbAp_codtaco.Tooltip = ""
		Me.lbAp_codtaco.UseMnemonic = False
		'ckAp_conferm
		Me.ckAp_conferm.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckAp_conferm.Location = New System.Drawing.Point(453, 57)
		Me.ckAp_conferm.Name = "ckAp_conferm"
		Me.ckAp_conferm.NTSCheckValue = "S"
		Me.ckAp_conferm.NTSUnCheckValue = "N"
		Me.ckAp_conferm.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckAp_conferm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckAp_conferm.Properties.Appearance.Options.UseBackColor = True
		Me.ckAp_conferm.Properties.Appearance.Options.UseFont = True
		Me.ckAp_conferm.Properties.AutoHeight = False
		Me.ckAp_conferm.Properties.Caption = "Offerta emessa"
		Me.ckAp_conferm.Size = New System.Drawing.Size(124, 19)
		Me.ckAp_conferm.TabIndex = 108
		'lbAp_idprepag
		Me.lbAp_idprepag.AutoSize = True
		Me.lbAp_idprepag.BackColor = System.Drawing.Color.Transparent
		Me.lbAp_idprepag.Location = New System.Drawing.Point(585, 59)
		Me.lbAp_idprepag.Name = "lbAp_idprepag"
		Me.lbAp_idprepag.NTSDbField = ""
		Me.lbAp_idprepag.Size = New System.Drawing.Size(71, 13)
		Me.lbAp_idprepag.TabIndex = 127
		Me.lbAp_idprepag.Text = "ID prepagato"
		Me.lbAp_idprepag.Tooltip = ""
		Me.lbAp_idprepag.UseMnemonic = False
		'edAp_idprepag
		Me.edAp_idprepag.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAp_idprepag.EditValue = "0"
		Me.edAp_idprepag.Location = New System.Drawing.Point(666, 56)
		Me.edAp_idprepag.Name = "edAp_idprepag"
		Me.edAp_idprepag.NTSDbField = ""
		Me.edAp_idprepag.NTSFormat = "0"
		Me.edAp_idprepag.NTSForzaVisZoom = False
		Me.edAp_idprepag.NTSOldValue = ""
		Me.edAp_idprepag.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edAp_idprepag.Properties.Appearance.Options.UseBackColor = True
		Me.edAp_idprepag.Properties.Appearance.Options.UseTextOptions = True
		Me.edAp_idprepag.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.edAp_idprepag.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edAp_idprepag.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edAp_idprepag.Properties.AutoHeight = False
		Me.edAp_idprepag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edAp_idprepag.Properties.MaxLength = 65536
		Me.edAp_idprepag.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAp_idprepag.Size = New System.Drawing.Size(96, 20)
		Me.edAp_idprepag.TabIndex = 128
		'fmEseguita
		Me.fmEseguita.AllowDrop = True
		Me.fmEseguita.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.fmEseguita.Appearance.Options.UseBackColor = True
		Me.fmEseguita.Controls.Add(Me.cmdAcSupp)
		Me.fmEseguita.Controls.Add(Me.lbAc_codattc)
		Me.fmEseguita.Controls.Add(Me.ckAc_fatturato)
		Me.fmEseguita.Controls.Add(Me.cmdAc_Note)
		Me.fmEseguita.Controls.Add(Me.edAc_dataesec)
		Me.fmEseguita.Controls.Add(Me.lbAc_opinc)
		Me.fmEseguita.Controls.Add(Me.edAc_opinc)
		Me.fmEseguita.Controls.Add(Me.lbAc_note)
		Me.fmEseguita.Controls.Add(Me.ckAp_flevas)
		Me.fmEseguita.Controls.Add(Me.lbXx_acopinc)
		Me.fmEseguita.Controls.Add(Me.edAc_note)
		Me.fmEseguita.Controls.Add(Me.edXx_oraesec)
		Me.fmEseguita.Controls.Add(Me.lbAc_oraesec)
		Me.fmEseguita.Location = New System.Drawing.Point(430, 78)
		Me.fmEseguita.Name = "fmEseguita"
		Me.fmEseguita.ShowCaption = False
		Me.fmEseguita.Size = New System.Drawing.Size(339, 102)
		Me.fmEseguita.TabIndex = 154
		'cmdAcSupp
		Me.cmdAcSupp.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAcSupp.Appearance.Options.UseFont = True
		Me.cmdAcSupp.Image = CType(resources.GetObject("cmdAcSupp.Image"), System.Drawing.Image)
		Me.cmdAcSupp.ImagePath = ""
		Me.cmdAcSupp.ImageText = ""
		Me.cmdAcSupp.Location = New System.Drawing.Point(302, 78)
		Me.cmdAcSupp.Name = "cmdAcSupp"
		Me.cmdAcSupp.NTSContextMenu = Nothing
		Me.cmdAcSupp.Size = New System.Drawing.Size(30, 21)
		Me.cmdAcSupp.TabIndex = 158
		Me.cmdAcSupp.ToolTip = "Operatori in supporto"
		'lbAc_codattc
		Me.lbAc_codattc.BackColor = System.Drawing.Color.CornflowerBlue
		Me.lbAc_codattc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbAc_codattc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lbAc_codattc.ForeColor = System.Drawing.Color.Yellow
		Me.lbAc_codattc.Location = New System.Drawing.Point(272, 30)
		Me.lbAc_codattc.Name = "lbAc_codattc"
		Me.lbAc_codattc.NTSDbField = ""
		Me.lbAc_codattc.Size = New System.Drawing.Size(60, 20)
		Me.lbAc_codattc.TabIndex = 149
		Me.lbAc_codattc.Text = "0"
		Me.lbAc_codattc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lbAc_codattc.Tooltip = ""
		Me.lbAc_codattc.UseMnemonic = False
		'ckAc_fatturato
		Me.ckAc_fatturato.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ckAc_fatturato.Location = New System.Drawing.Point(5, 28)
		Me.ckAc_fatturato.Name = "ckAc_fatturato"
		Me.ckAc_fatturato.NTSCheckValue = "S"
		Me.ckAc_fatturato.NTSUnCheckValue = "N"
		Me.ckAc_fatturato.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckAc_fatturato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckAc_fatturato.Properties.Appearance.Options.UseBackColor = True
		Me.ckAc_fatturato.Properties.Appearance.Options.UseFont = True
		Me.ckAc_fatturato.Properties.AutoHeight = False
		Me.ckAc_fatturato.Properties.Caption = "Fatturata"
		Me.ckAc_fatturato.Size = New System.Drawing.Size(109, 19)
		Me.ckAc_fatturato.TabIndex = 108
		'cmdAc_Note
		Me.cmdAc_Note.ImagePath = ""
		Me.cmdAc_Note.ImageText = ""
		Me.cmdAc_Note.Location = New System.Drawing.Point(302, 55)
		Me.cmdAc_Note.Name = "cmdAc_Note"
		Me.cmdAc_Note.NTSContextMenu = Nothing
		Me.cmdAc_Note.Size = New System.Drawing.Size(30, 20)
		Me.cmdAc_Note.TabIndex = 148
		Me.cmdAc_Note.Text = "..."
		'edAc_dataesec
		Me.edAc_dataesec.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAc_dataesec.EditValue = "01/01/2008"
		Me.edAc_dataesec.Location = New System.Drawing.Point(181, 7)
		Me.edAc_dataesec.Name = "edAc_dataesec"
		Me.edAc_dataesec.NTSDbField = ""
		Me.edAc_dataesec.NTSForzaVisZoom = False
		Me.edAc_dataesec.NTSOldValue = ""
		Me.edAc_dataesec.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edAc_dataesec.Properties.Appearance.Options.UseBackColor = True
		Me.edAc_dataesec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edAc_dataesec.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edAc_dataesec.Properties.AutoHeight = False
		Me.edAc_dataesec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edAc_dataesec.Properties.MaxLength = 65536
		Me.edAc_dataesec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAc_dataesec.Size = New System.Drawing.Size(79, 20)
		Me.edAc_dataesec.TabIndex = 109
		'lbAc_opinc
		Me.lbAc_opinc.AutoSize = True
		Me.lbAc_opinc.BackColor = System.Drawing.Color.Transparent
		Me.lbAc_opinc.Location = New System.Drawing.Point(5, 82)
		Me.lbAc_opinc.Name = "lbAc_opinc"
		Me.lbAc_opinc.NTSDbField = ""
		Me.lbAc_opinc.Size = New System.Drawing.Size(57, 13)
		Me.lbAc_opinc.TabIndex = 122
		Me.lbAc_opinc.Text = "Operatore"
		Me.lbAc_opinc.Tooltip = ""
		Me.lbAc_opinc.UseMnemonic = False
		'edAc_opinc
		Me.edAc_opinc.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAc_opinc.EditValue = "0"
		Me.edAc_opinc.Location = New System.Drawing.Point(94, 79)
		Me.edAc_opinc.Name = "edAc_opinc"
		Me.edAc_opinc.NTSDbField = ""
		Me.edAc_opinc.NTSFormat = "0"
		Me.edAc_opinc.NTSForzaVisZoom = False
		Me.edAc_opinc.NTSOldValue = ""
		Me.edAc_opinc.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edAc_opinc.Properties.Appearance.Options.UseBackColor = True
		Me.edAc_opinc.Properties.Appearance.Options.UseTextOptions = True
		Me.edAc_opinc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.edAc_opinc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edAc_opinc.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edAc_opinc.Properties.AutoHeight = False
		Me.edAc_opinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edAc_opinc.Properties.MaxLength = 65536
		Me.edAc_opinc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAc_opinc.Size = New System.Drawing.Size(58, 20)
		Me.edAc_opinc.TabIndex = 124
		'lbAc_note
		Me.lbAc_note.AutoSize = True
		Me.lbAc_note.BackColor = System.Drawing.Color.Transparent
		Me.lbAc_note.Location = New System.Drawing.Point(5, 58)
		Me.lbAc_note.Name = "lbAc_note"
		Me.lbAc_note.NTSDbField = ""
		Me.lbAc_note.Size = New System.Drawing.Size(30, 13)
		Me.lbAc_note.TabIndex = 137
		Me.lbAc_note.Text = "Note"
		Me.lbAc_note.Tooltip = ""
		Me.lbAc_note.UseMnemonic = False
		'ckAp_flevas
		Me.ckAp_flevas.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckAp_flevas.Location = New System.Drawing.Point(5, 6)
		Me.ckAp_flevas.Name = "ckAp_flevas"
		Me.ckAp_flevas.NTSCheckValue = "S"
		Me.ckAp_flevas.NTSUnCheckValue = "N"
		Me.ckAp_flevas.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckAp_flevas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckAp_flevas.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
		Me.ckAp_flevas.Properties.Appearance.Options.UseBackColor = True
		Me.ckAp_flevas.Properties.Appearance.Options.UseFont = True
		Me.ckAp_flevas.Properties.Appearance.Options.UseForeColor = True
		Me.ckAp_flevas.Properties.AutoHeight = False
		Me.ckAp_flevas.Properties.Caption = "Attività eseguita"
		Me.ckAp_flevas.Size = New System.Drawing.Size(157, 20)
		Me.ckAp_flevas.TabIndex = 108
		'lbXx_acopinc
		Me.lbXx_acopinc.BackColor = System.Drawing.Color.Transparent
		Me.lbXx_acopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbXx_acopinc.Location = New System.Drawing.Point(158, 78)
		Me.lbXx_acopinc.Name = "lbXx_acopinc"
		Me.lbXx_acopinc.NTSDbField = ""
		Me.lbXx_acopinc.Size = New System.Drawing.Size(138, 20)
		Me.lbXx_acopinc.TabIndex = 123
		Me.lbXx_acopinc.Tooltip = ""
		Me.lbXx_acopinc.UseMnemonic = False
		'edAc_note
		Me.edAc_note.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAc_note.Location = New System.Drawing.Point(94, 57)
		Me.edAc_note.Name = "edAc_note"
		Me.edAc_note.NTSDbField = ""
		Me.edAc_note.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAc_note.Size = New System.Drawing.Size(202, 19)
		Me.edAc_note.TabIndex = 146
		'edXx_oraesec
		Me.edXx_oraesec.Cursor = System.Windows.Forms.Cursors.Default
		Me.edXx_oraesec.EditValue = "0"
		Me.edXx_oraesec.Location = New System.Drawing.Point(272, 6)
		Me.edXx_oraesec.Name = "edXx_oraesec"
		Me.edXx_oraesec.NTSDbField = ""
		Me.edXx_oraesec.NTSFormat = "0"
		Me.edXx_oraesec.NTSForzaVisZoom = False
		Me.edXx_oraesec.NTSOldValue = ""
		Me.edXx_oraesec.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edXx_oraesec.Properties.Appearance.Options.UseBackColor = True
		Me.edXx_oraesec.Properties.Appearance.Options.UseTextOptions = True
		Me.edXx_oraesec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.edXx_oraesec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edXx_oraesec.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edXx_oraesec.Properties.AutoHeight = False
		Me.edXx_oraesec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edXx_oraesec.Properties.MaxLength = 65536
		Me.edXx_oraesec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edXx_oraesec.Size = New System.Drawing.Size(60, 20)
		Me.edXx_oraesec.TabIndex = 110
		'lbAc_oraesec
		Me.lbAc_oraesec.AutoSize = True
		Me.lbAc_oraesec.BackColor = System.Drawing.Color.Transparent
		Me.lbAc_oraesec.Location = New System.Drawing.Point(260, 9)
		Me.lbAc_oraesec.Name = "lbAc_oraesec"
		Me.lbAc_oraesec.NTSDbField = ""
		Me.lbAc_oraesec.Size = New System.Drawing.Size(11, 13)
		Me.lbAc_oraesec.TabIndex = 111
		Me.lbAc_oraesec.Text = "/"
		Me.lbAc_oraesec.Tooltip = ""
		Me.lbAc_oraesec.UseMnemonic = False
		'lbDescrAttprevc
		Me.lbDescrAttprevc.BackColor = System.Drawing.Color.CornflowerBlue
		Me.lbDescrAttprevc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbDescrAttprevc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lbDescrAttprevc.ForeColor = System.Drawing.Color.Yellow
		Me.lbDescrAttprevc.Location = New System.Drawing.Point(31, 4)
		Me.lbDescrAttprevc.Name = "lbDescrAttprevc"
		Me.lbDescrAttprevc.NTSDbField = ""
		Me.lbDescrAttprevc.Size = New System.Drawing.Size(53, 20)
		Me.lbDescrAttprevc.TabIndex = 48
		Me.lbDescrAttprevc.Text = "0"
		Me.lbDescrAttprevc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lbDescrAttprevc.Tooltip = ""
		Me.lbDescrAttprevc.UseMnemonic = False
		'fmPrevista
		Me.fmPrevista.AllowDrop = True
		Me.fmPrevista.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.fmPrevista.Appearance.Options.UseBackColor = True
		Me.fmPrevista.Controls.Add(Me.cmdApSupp)
		Me.fmPrevista.Controls.Add(Me.ckAp_confermato)
		Me.fmPrevista.Controls.Add(Me.edAp_seqgiro)
		Me.fmPrevista.Controls.Add(Me.edXx_oraprev)
		Me.fmPrevista.Controls.Add(Me.lbAp_seqgiro)
		Me.fmPrevista.Controls.Add(Me.lbAp_dataprev)
		Me.fmPrevista.Controls.Add(Me.edAp_dataprev)
		Me.fmPrevista.Controls.Add(Me.lbAp_oraprev)
		Me.fmPrevista.Controls.Add(Me.cmdAp_Note)
		Me.fmPrevista.Controls.Add(Me.edAp_note)
		Me.fmPrevista.Controls.Add(Me.lbAp_note)
		Me.fmPrevista.Controls.Add(Me.cmdZoomApopinc)
		Me.fmPrevista.Controls.Add(Me.lbAp_opinc)
		Me.fmPrevista.Controls.Add(Me.lbXx_apopinc)
		Me.fmPrevista.Controls.Add(Me.edAp_opinc)
		Me.fmPrevista.Location = New System.Drawing.Point(9, 78)
		Me.fmPrevista.Name = "fmPrevista"
		Me.fmPrevista.ShowCaption = False
		Me.fmPrevista.Size = New System.Drawing.Size(358, 102)
		Me.fmPrevista.TabIndex = 155
		'cmdApSupp
		Me.cmdApSupp.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdApSupp.Appearance.Options.UseFont = True
		Me.cmdApSupp.Image = CType(resources.GetObject("cmdApSupp.Image"), System.Drawing.Image)
		Me.cmdApSupp.ImagePath = ""
		Me.cmdApSupp.ImageText = ""
		Me.cmdApSupp.Location = New System.Drawing.Point(323, 79)
		Me.cmdApSupp.Name = "cmdApSupp"
		Me.cmdApSupp.NTSContextMenu = Nothing
		Me.cmdApSupp.Size = New System.Drawing.Size(30, 21)
		Me.cmdApSupp.TabIndex = 157
		Me.cmdApSupp.ToolTip = "Operatori in supporto"
		'ckAp_confermato
		Me.ckAp_confermato.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckAp_confermato.Location = New System.Drawing.Point(5, 29)
		Me.ckAp_confermato.Name = "ckAp_confermato"
		Me.ckAp_confermato.NTSCheckValue = "S"
		Me.ckAp_confermato.NTSUnCheckValue = "N"
		Me.ckAp_confermato.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckAp_confermato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckAp_confermato.Properties.Appearance.Options.UseBackColor = True
		Me.ckAp_confermato.Properties.Appearance.Options.UseFont = True
		Me.ckAp_confermato.Properties.AutoHeight = False
		Me.ckAp_confermato.Properties.Caption = "Confermata"
		Me.ckAp_confermato.Size = New System.Drawing.Size(119, 19)
		Me.ckAp_confermato.TabIndex = 150
		'edAp_seqgiro
		Me.edAp_seqgiro.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAp_seqgiro.EditValue = "0"
		Me.edAp_seqgiro.Location = New System.Drawing.Point(293, 28)
		Me.edAp_seqgiro.Name = "edAp_seqgiro"
		Me.edAp_seqgiro.NTSDbField = ""
		Me.edAp_seqgiro.NTSFormat = "0"
		Me.edAp_seqgiro.NTSForzaVisZoom = False
		Me.edAp_seqgiro.NTSOldValue = ""
		Me.edAp_seqgiro.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edAp_seqgiro.Properties.Appearance.Options.UseBackColor = True
		Me.edAp_seqgiro.Properties.Appearance.Options.UseTextOptions = True
		Me.edAp_seqgiro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.edAp_seqgiro.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edAp_seqgiro.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edAp_seqgiro.Properties.AutoHeight = False
		Me.edAp_seqgiro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edAp_seqgiro.Properties.MaxLength = 65536
		Me.edAp_seqgiro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAp_seqgiro.Size = New System.Drawing.Size(60, 20)
		Me.edAp_seqgiro.TabIndex = 126
		'edXx_oraprev
		Me.edXx_oraprev.Cursor = System.Windows.Forms.Cursors.Default
		Me.edXx_oraprev.EditValue = "0"
		Me.edXx_oraprev.Location = New System.Drawing.Point(293, 5)
		Me.edXx_oraprev.Name = "edXx_oraprev"
		Me.edXx_oraprev.NTSDbField = ""
		Me.edXx_oraprev.NTSFormat = "0"
		Me.edXx_oraprev.NTSForzaVisZoom = False
		Me.edXx_oraprev.NTSOldValue = ""
		Me.edXx_oraprev.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edXx_oraprev.Properties.Appearance.Options.UseBackColor = True
		Me.edXx_oraprev.Properties.Appearance.Options.UseTextOptions = True
		Me.edXx_oraprev.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.edXx_oraprev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edXx_oraprev.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edXx_oraprev.Properties.AutoHeight = False
		Me.edXx_oraprev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edXx_oraprev.Properties.MaxLength = 65536
		Me.edXx_oraprev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edXx_oraprev.Size = New System.Drawing.Size(60, 20)
		Me.edXx_oraprev.TabIndex = 110
		'lbAp_seqgiro
		Me.lbAp_seqgiro.AutoSize = True
		Me.lbAp_seqgiro.BackColor = System.Drawing.Color.Transparent
		Me.lbAp_seqgiro.Location = New System.Drawing.Point(148, 30)
		Me.lbAp_seqgiro.Name = "lbAp_seqgiro"
		Me.lbAp_seqgiro.NTSDbField = ""
		Me.lbAp_seqgiro.Size = New System.Drawing.Size(132, 13)
		Me.lbAp_seqgiro.TabIndex = 125
		Me.lbAp_seqgiro.Text = "N° seq. giro della giornata"
		Me.lbAp_seqgiro.Tooltip = ""
		Me.lbAp_seqgiro.UseMnemonic = False
		'lbAp_dataprev
		Me.lbAp_dataprev.AutoSize = True
		Me.lbAp_dataprev.BackColor = System.Drawing.Color.Transparent
		Me.lbAp_dataprev.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbAp_dataprev.ForeColor = System.Drawing.Color.Blue
		Me.lbAp_dataprev.Location = New System.Drawing.Point(5, 8)
		Me.lbAp_dataprev.Name = "lbAp_dataprev"
		Me.lbAp_dataprev.NTSDbField = ""
		Me.lbAp_dataprev.Size = New System.Drawing.Size(128, 16)
		Me.lbAp_dataprev.TabIndex = 108
		Me.lbAp_dataprev.Text = "Data/Ora Prevista"
		Me.lbAp_dataprev.Tooltip = ""
		Me.lbAp_dataprev.UseMnemonic = False
		'edAp_dataprev
		Me.edAp_dataprev.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAp_dataprev.EditValue = "01/01/2008"
		Me.edAp_dataprev.Location = New System.Drawing.Point(200, 5)
		Me.edAp_dataprev.Name = "edAp_dataprev"
		Me.edAp_dataprev.NTSDbField = ""
		Me.edAp_dataprev.NTSForzaVisZoom = False
		Me.edAp_dataprev.NTSOldValue = ""
		Me.edAp_dataprev.Properties.Appearance.BackColor = System.Drawing.Color.White
		Me.edAp_dataprev.Properties.Appearance.Options.UseBackColor = True
		Me.edAp_dataprev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edAp_dataprev.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edAp_dataprev.Properties.AutoHeight = False
		Me.edAp_dataprev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edAp_dataprev.Properties.MaxLength = 65536
		Me.edAp_dataprev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edAp_dataprev.Size = New System.Drawing.Size(79, 20)
		Me.edAp_dataprev.TabIndex = 109
		'lbAp_oraprev
		Me.lbAp_oraprev.AutoSize = True
		Me.lbAp_oraprev.BackColor = System.Drawing.Color.Transparent
		Me.lbAp_oraprev.Location = New System.Drawing.Point(279, 8)
		Me.lbAp_oraprev.Name = "lbAp_oraprev"
		Me.lbAp_oraprev.NTSDbField = ""
		Me.lbAp_oraprev.Size = New System.Drawing.Size(11, 13)
		Me.lbAp_oraprev.TabIndex = 111
		Me.lbAp_oraprev.Text = "/"
		Me.lbAp_oraprev.Tooltip = ""
		Me.lbAp_oraprev.UseMnemonic = False
		'cmdAp_Note
		Me.cmdAp_Note.ImagePath = ""
		Me.cmdAp_Note.ImageText = ""
		Me.cmdAp_Note.Location = New System.Drawing.Point(323, 55)
		Me.cmdAp_Note.Name = "cmdAp_Note"
		Me.cmdAp_Note.NTSContextMenu = Nothing
		Me.cmdAp_Note.Size = New System.Drawing.Size(30, 20)
		Me.cmdAp_Note.TabIndex = 135
		Me.cmdAp_Note.Text = "..."
		'edAp_note
		Me.edAp_note.Cursor = System.Windows.Forms.Cursors.Default
		Me.edAp_note.Location = New System.Drawing.Point(102, 55)
		Me.edAp_note.Name = "edAp_note"
		Me.edAp_note.NTSDbField = ""
	End Sub
End Class
