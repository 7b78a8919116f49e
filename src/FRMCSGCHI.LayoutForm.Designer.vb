Partial Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL

#Region " Codice generato dalla Progettazione Windows Form "

    Private Sub InitializeComponentPart12()
        '
        'EDIT FILTRO: edFiltOperat
        '
        Me.edFiltOperat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltOperat.Properties.MaxLength = 65536
        Me.edFiltOperat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltOperat.Size = New System.Drawing.Size(63, 20)
        Me.edFiltOperat.TabIndex = 37
        '
        'LABEL: lbFiltOperat
        '
        Me.lbFiltOperat.AutoSize = True
        Me.lbFiltOperat.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltOperat.Location = New System.Drawing.Point(586, 34)
        Me.lbFiltOperat.Name = "lbFiltOperat"
        Me.lbFiltOperat.NTSDbField = ""
        Me.lbFiltOperat.Size = New System.Drawing.Size(57, 13)
        Me.lbFiltOperat.TabIndex = 36
        Me.lbFiltOperat.Text = "Operatore"
        Me.lbFiltOperat.Tooltip = ""
        Me.lbFiltOperat.UseMnemonic = False
        '
        'LABEL: lbFiltDate
        '
        Me.lbFiltDate.AutoSize = True
        Me.lbFiltDate.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltDate.Location = New System.Drawing.Point(10, 36)
        Me.lbFiltDate.Name = "lbFiltDate"
        Me.lbFiltDate.NTSDbField = ""
        Me.lbFiltDate.Size = New System.Drawing.Size(62, 13)
        Me.lbFiltDate.TabIndex = 27
        Me.lbFiltDate.Text = "Da / A data"
        Me.lbFiltDate.Tooltip = ""
        Me.lbFiltDate.UseMnemonic = False
        '
        'EDIT FILTRO: edFiltZona
        '
        Me.edFiltZona.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltZona.EditValue = "0"
        Me.edFiltZona.Location = New System.Drawing.Point(354, 6)
        Me.edFiltZona.Name = "edFiltZona"
        Me.edFiltZona.NTSDbField = ""
        Me.edFiltZona.NTSFormat = "0"
        Me.edFiltZona.NTSForzaVisZoom = False
        Me.edFiltZona.NTSOldValue = ""
        Me.edFiltZona.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltZona.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltZona.Properties.Appearance.Options.UseTextOptions = True
        Me.edFiltZona.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edFiltZona.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltZona.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltZona.Properties.AutoHeight = False
        Me.edFiltZona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltZona.Properties.MaxLength = 65536
        Me.edFiltZona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltZona.Size = New System.Drawing.Size(63, 20)
        Me.edFiltZona.TabIndex = 35
        '
        'EDIT FILTRO: edFiltDataA
        '
        Me.edFiltDataA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltDataA.EditValue = "31/12/2099"
        Me.edFiltDataA.Location = New System.Drawing.Point(173, 33)
        Me.edFiltDataA.Name = "edFiltDataA"
        Me.edFiltDataA.NTSDbField = ""
        Me.edFiltDataA.NTSForzaVisZoom = False
        Me.edFiltDataA.NTSOldValue = "31/12/2099"
        Me.edFiltDataA.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltDataA.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltDataA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltDataA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltDataA.Properties.AutoHeight = False
        Me.edFiltDataA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltDataA.Properties.MaxLength = 65536
        Me.edFiltDataA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltDataA.Size = New System.Drawing.Size(89, 20)
        Me.edFiltDataA.TabIndex = 25
        '
        'EDIT FILTRO: edFiltDataDa
        '
        Me.edFiltDataDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltDataDa.EditValue = "01/01/1900"
        Me.edFiltDataDa.Location = New System.Drawing.Point(78, 33)
        Me.edFiltDataDa.Name = "edFiltDataDa"
        Me.edFiltDataDa.NTSDbField = ""
        Me.edFiltDataDa.NTSForzaVisZoom = False
        Me.edFiltDataDa.NTSOldValue = "01/01/1900"
        Me.edFiltDataDa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltDataDa.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltDataDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltDataDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltDataDa.Properties.AutoHeight = False
        Me.edFiltDataDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltDataDa.Properties.MaxLength = 65536
        Me.edFiltDataDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltDataDa.Size = New System.Drawing.Size(89, 20)
        Me.edFiltDataDa.TabIndex = 24
        '
        'LABEL: lbFiltZona
        '
        Me.lbFiltZona.AutoSize = True
        Me.lbFiltZona.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltZona.Location = New System.Drawing.Point(287, 9)
        Me.lbFiltZona.Name = "lbFiltZona"
        Me.lbFiltZona.NTSDbField = ""
        Me.lbFiltZona.Size = New System.Drawing.Size(31, 13)
        Me.lbFiltZona.TabIndex = 34
        Me.lbFiltZona.Text = "Zona"
        Me.lbFiltZona.Tooltip = ""
        Me.lbFiltZona.UseMnemonic = False
        '
        'LABEL: lbFiltStatus
        '
        Me.lbFiltStatus.AutoSize = True
        Me.lbFiltStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltStatus.Location = New System.Drawing.Point(10, 9)
        Me.lbFiltStatus.Name = "lbFiltStatus"
        Me.lbFiltStatus.NTSDbField = ""
        Me.lbFiltStatus.Size = New System.Drawing.Size(38, 13)
        Me.lbFiltStatus.TabIndex = 33
        Me.lbFiltStatus.Text = "Status"
        Me.lbFiltStatus.Tooltip = ""
        Me.lbFiltStatus.UseMnemonic = False
        '
        'LABEL: lbFiltTipochia
        '
        Me.lbFiltTipochia.AutoSize = True
        Me.lbFiltTipochia.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltTipochia.Location = New System.Drawing.Point(425, 36)
        Me.lbFiltTipochia.Name = "lbFiltTipochia"
        Me.lbFiltTipochia.NTSDbField = ""
        Me.lbFiltTipochia.Size = New System.Drawing.Size(73, 13)
        Me.lbFiltTipochia.TabIndex = 32
        Me.lbFiltTipochia.Text = "Tipo chiamata"
        Me.lbFiltTipochia.Tooltip = ""
        Me.lbFiltTipochia.UseMnemonic = False
        '
        'EDIT FILTRO: edFiltTipochia
        '
        Me.edFiltTipochia.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltTipochia.EditValue = "0"
        Me.edFiltTipochia.Location = New System.Drawing.Point(513, 32)
        Me.edFiltTipochia.Name = "edFiltTipochia"
        Me.edFiltTipochia.NTSDbField = ""
        Me.edFiltTipochia.NTSFormat = "0"
        Me.edFiltTipochia.NTSForzaVisZoom = False
        Me.edFiltTipochia.NTSOldValue = ""
        Me.edFiltTipochia.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltTipochia.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltTipochia.Properties.Appearance.Options.UseTextOptions = True
        Me.edFiltTipochia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edFiltTipochia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltTipochia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltTipochia.Properties.AutoHeight = False
        Me.edFiltTipochia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltTipochia.Properties.MaxLength = 65536
        Me.edFiltTipochia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltTipochia.Size = New System.Drawing.Size(63, 20)
        Me.edFiltTipochia.TabIndex = 31
        '
        'LABEL: lbFiltLead
        '
        Me.lbFiltLead.AutoSize = True
        Me.lbFiltLead.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltLead.Location = New System.Drawing.Point(425, 10)
        Me.lbFiltLead.Name = "lbFiltLead"
        Me.lbFiltLead.NTSDbField = ""
        Me.lbFiltLead.Size = New System.Drawing.Size(30, 13)
        Me.lbFiltLead.TabIndex = 30
        Me.lbFiltLead.Text = "Lead"
        Me.lbFiltLead.Tooltip = ""
        Me.lbFiltLead.UseMnemonic = False
        '
        'LABEL: lbFiltTipoatt
        '
        Me.lbFiltTipoatt.AutoSize = True
        Me.lbFiltTipoatt.BackColor = System.Drawing.Color.Transparent
        Me.lbFiltTipoatt.Location = New System.Drawing.Point(287, 36)
        Me.lbFiltTipoatt.Name = "lbFiltTipoatt"
        Me.lbFiltTipoatt.NTSDbField = ""
        Me.lbFiltTipoatt.Size = New System.Drawing.Size(64, 13)
        Me.lbFiltTipoatt.TabIndex = 29
        Me.lbFiltTipoatt.Text = "Tipo attività"
        Me.lbFiltTipoatt.Tooltip = ""
        Me.lbFiltTipoatt.UseMnemonic = False
        '
        'EDIT FILTRO: edFiltLead
        '
        Me.edFiltLead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltLead.EditValue = "0"
        Me.edFiltLead.Location = New System.Drawing.Point(472, 7)
        Me.edFiltLead.Name = "edFiltLead"
        Me.edFiltLead.NTSDbField = ""
        Me.edFiltLead.NTSFormat = "0"
        Me.edFiltLead.NTSForzaVisZoom = False
        Me.edFiltLead.NTSOldValue = ""
        Me.edFiltLead.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltLead.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltLead.Properties.Appearance.Options.UseTextOptions = True
        Me.edFiltLead.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edFiltLead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltLead.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltLead.Properties.AutoHeight = False
        Me.edFiltLead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltLead.Properties.MaxLength = 65536
        Me.edFiltLead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltLead.Size = New System.Drawing.Size(104, 20)
        Me.edFiltLead.TabIndex = 28
        '
        'EDIT FILTRO: edFiltTipoatt
        '
        Me.edFiltTipoatt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFiltTipoatt.EditValue = "0"
        Me.edFiltTipoatt.Location = New System.Drawing.Point(354, 33)
        Me.edFiltTipoatt.Name = "edFiltTipoatt"
        Me.edFiltTipoatt.NTSDbField = ""
        Me.edFiltTipoatt.NTSFormat = "0"
        Me.edFiltTipoatt.NTSForzaVisZoom = False
        Me.edFiltTipoatt.NTSOldValue = ""
        Me.edFiltTipoatt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edFiltTipoatt.Properties.Appearance.Options.UseBackColor = True
        Me.edFiltTipoatt.Properties.Appearance.Options.UseTextOptions = True
        Me.edFiltTipoatt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edFiltTipoatt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFiltTipoatt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFiltTipoatt.Properties.AutoHeight = False
        Me.edFiltTipoatt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFiltTipoatt.Properties.MaxLength = 65536
        Me.edFiltTipoatt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFiltTipoatt.Size = New System.Drawing.Size(63, 20)
        Me.edFiltTipoatt.TabIndex = 23
        '
        'CAMPO COMBO: cbFiltStatus
        '
        Me.cbFiltStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbFiltStatus.DataSource = Nothing
        Me.cbFiltStatus.DisplayMember = ""
        Me.cbFiltStatus.Location = New System.Drawing.Point(78, 6)
        Me.cbFiltStatus.Name = "cbFiltStatus"
        Me.cbFiltStatus.NTSDbField = ""
        Me.cbFiltStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbFiltStatus.Properties.Appearance.Options.UseBackColor = True
        Me.cbFiltStatus.Properties.AutoHeight = False
        Me.cbFiltStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbFiltStatus.Properties.DropDownRows = 30
        Me.cbFiltStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbFiltStatus.SelectedValue = ""
        Me.cbFiltStatus.Size = New System.Drawing.Size(184, 20)
        Me.cbFiltStatus.TabIndex = 8
        Me.cbFiltStatus.ValueMember = ""
        '
        'FRMCSGCHI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(780, 542)
        Me.Controls.Add(Me.tsGchi)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.fmFilt)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "FRMCSGCHI"
        Me.NTSLastControlFocussed = Me.tsGchi
        Me.Text = "GESTIONE CHIAMATE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edOp_codchia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbOp_prior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_orachia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_datchia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbOp_status.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codperv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_opricc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsGchi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsGchi.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.pnRicambi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRicambi.ResumeLayout(False)
        CType(Me.grNnricambi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvNnricambi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTabPag4Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag4Top.ResumeLayout(False)
        Me.pnTabPag4Top.PerformLayout()
        CType(Me.pnTabPag2Bottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag2Bottom.ResumeLayout(False)
        CType(Me.grAttivitd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvAttivitd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTabPag2Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag2Top.ResumeLayout(False)
        Me.pnTabPag2Top.PerformLayout()
        CType(Me.ckAp_conferm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_idprepag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEseguita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEseguita.ResumeLayout(False)
        Me.fmEseguita.PerformLayout()
        CType(Me.ckAc_fatturato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAc_dataesec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAc_opinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAp_flevas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAc_note.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_oraesec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPrevista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPrevista.ResumeLayout(False)
        Me.fmPrevista.PerformLayout()
        CType(Me.ckAp_confermato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_seqgiro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_oraprev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_dataprev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_note.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_opinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_codtchi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_oggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_luogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_codtaco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAp_persona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnTabPag1Bottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag1Bottom.ResumeLayout(False)
        Me.pnTabPag1Bottom.PerformLayout()
        CType(Me.grVisAttprevc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvVisAttprevc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFrame2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame2.ResumeLayout(False)
        Me.fmFrame2.PerformLayout()
        CType(Me.edXx_orachiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_datchiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codmsos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame1.ResumeLayout(False)
        Me.fmFrame1.PerformLayout()
        CType(Me.ckOp_assegnato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_opinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_opresp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTabPag1Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag1Top.ResumeLayout(False)
        Me.pnTabPag1Top.PerformLayout()
        CType(Me.ckGaranzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMatrprod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codprob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXx_orascad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_datscad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codtchi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_oggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_matric1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_idprepag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_persona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_respcl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_numcontr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage5.ResumeLayout(False)
        CType(Me.pnTabPag5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag5.ResumeLayout(False)
        CType(Me.edOp_note.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage6.ResumeLayout(False)
        CType(Me.pnTabPag6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTabPag6.ResumeLayout(False)
        Me.pnTabPag6.PerformLayout()
        CType(Me.fmPa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPa.ResumeLayout(False)
        Me.fmPa.PerformLayout()
        CType(Me.edOp_riferimpa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_cig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_cup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFrame9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame9.ResumeLayout(False)
        Me.fmFrame9.PerformLayout()
        CType(Me.ckOp_restmat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOp_arrmat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOp_rma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codcfam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_codcena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_numcontrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_contofatf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_contofat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFrame8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFrame8.ResumeLayout(False)
        Me.fmFrame8.PerformLayout()
        CType(Me.ckOp_apcomm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOp_commeca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFilt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFilt.ResumeLayout(False)
        CType(Me.grFilt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvFilt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnFiltTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFiltTop.ResumeLayout(False)
        Me.pnFiltTop.PerformLayout()
        CType(Me.edFiltOperat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltZona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltDataA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltDataDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltTipochia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltLead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFiltTipoatt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFiltStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
