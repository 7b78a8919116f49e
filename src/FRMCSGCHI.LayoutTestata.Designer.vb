Partial Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCHI))
        Me.fmFrame1.Name = "fmFrame1"
        Me.fmFrame1.ShowCaption = False
        Me.fmFrame1.Size = New System.Drawing.Size(341, 54)
        Me.fmFrame1.TabIndex = 107
        Me.cmdZoomOpopinc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpopinc.Appearance.Options.UseFont = True
        Me.cmdZoomOpopinc.Image = CType(resources.GetObject("cmdZoomOpopinc.Image"), System.Drawing.Image)
        Me.cmdZoomOpopinc.ImagePath = ""
        Me.cmdZoomOpopinc.ImageText = ""
        Me.cmdZoomOpopinc.Location = New System.Drawing.Point(303, 29)
        Me.cmdZoomOpopinc.Name = "cmdZoomOpopinc"
        Me.cmdZoomOpopinc.NTSContextMenu = Nothing
        Me.cmdZoomOpopinc.Size = New System.Drawing.Size(33, 21)
        Me.cmdZoomOpopinc.TabIndex = 150
        Me.cmdZoomOpopinc.ToolTip = "Calendario"
        Me.lbXx_opinc.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opinc.Location = New System.Drawing.Point(186, 29)
        Me.lbXx_opinc.Name = "lbXx_opinc"
        Me.lbXx_opinc.NTSDbField = ""
        Me.lbXx_opinc.Size = New System.Drawing.Size(111, 20)
        Me.lbXx_opinc.TabIndex = 111
        Me.lbXx_opinc.Tooltip = ""
        Me.lbXx_opinc.UseMnemonic = False
        Me.ckOp_assegnato.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOp_assegnato.Location = New System.Drawing.Point(8, 28)
        Me.ckOp_assegnato.Name = "ckOp_assegnato"
        Me.ckOp_assegnato.NTSCheckValue = "S"
        Me.ckOp_assegnato.NTSUnCheckValue = "N"
        Me.ckOp_assegnato.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOp_assegnato.Properties.Appearance.Options.UseBackColor = True
        Me.ckOp_assegnato.Properties.AutoHeight = False
        Me.ckOp_assegnato.Properties.Caption = "Assegnato"
        Me.ckOp_assegnato.Size = New System.Drawing.Size(81, 19)
        Me.ckOp_assegnato.TabIndex = 108
        Me.edOp_opinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_opinc.EditValue = "0"
        Me.edOp_opinc.Location = New System.Drawing.Point(121, 27)
        Me.edOp_opinc.Name = "edOp_opinc"
        Me.edOp_opinc.NTSDbField = ""
        Me.edOp_opinc.NTSFormat = "0"
        Me.edOp_opinc.NTSForzaVisZoom = False
        Me.edOp_opinc.NTSOldValue = ""
        Me.edOp_opinc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_opinc.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_opinc.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_opinc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_opinc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_opinc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_opinc.Properties.AutoHeight = False
        Me.edOp_opinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_opinc.Properties.MaxLength = 65536
        Me.edOp_opinc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_opinc.Size = New System.Drawing.Size(59, 20)
        Me.edOp_opinc.TabIndex = 112
        Me.lbXx_opresp.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opresp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opresp.Location = New System.Drawing.Point(186, 5)
        Me.lbXx_opresp.Name = "lbXx_opresp"
        Me.lbXx_opresp.NTSDbField = ""
        Me.lbXx_opresp.Size = New System.Drawing.Size(150, 20)
        Me.lbXx_opresp.TabIndex = 109
        Me.lbXx_opresp.Tooltip = ""
        Me.lbXx_opresp.UseMnemonic = False
        Me.edOp_opresp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_opresp.EditValue = "0"
        Me.edOp_opresp.Location = New System.Drawing.Point(121, 5)
        Me.edOp_opresp.Name = "edOp_opresp"
        Me.edOp_opresp.NTSDbField = ""
        Me.edOp_opresp.NTSFormat = "0"
        Me.edOp_opresp.NTSForzaVisZoom = False
        Me.edOp_opresp.NTSOldValue = ""
        Me.edOp_opresp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_opresp.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_opresp.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_opresp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_opresp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_opresp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_opresp.Properties.AutoHeight = False
        Me.edOp_opresp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_opresp.Properties.MaxLength = 65536
        Me.edOp_opresp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_opresp.Size = New System.Drawing.Size(59, 20)
        Me.edOp_opresp.TabIndex = 110
        Me.lbOp_opresp.AutoSize = True
        Me.lbOp_opresp.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_opresp.Location = New System.Drawing.Point(5, 8)
        Me.lbOp_opresp.Name = "lbOp_opresp"
        Me.lbOp_opresp.NTSDbField = ""
        Me.lbOp_opresp.Size = New System.Drawing.Size(111, 13)
        Me.lbOp_opresp.TabIndex = 108
        Me.lbOp_opresp.Text = "Resp. reparto tecnico"
        Me.lbOp_opresp.Tooltip = ""
        Me.lbOp_opresp.UseMnemonic = False
        Me.pnTabPag1Top.AllowDrop = True
        Me.pnTabPag1Top.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabPag1Top.Appearance.Options.UseBackColor = True
        Me.pnTabPag1Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabPag1Top.Controls.Add(Me.ckGaranzia)
        Me.pnTabPag1Top.Controls.Add(Me.cmdOfferteAperte)
        Me.pnTabPag1Top.Controls.Add(Me.edMatrprod)
        Me.pnTabPag1Top.Controls.Add(Me.lbMatrprod)
        Me.pnTabPag1Top.Controls.Add(Me.cmdSelezionaMatr)
        Me.pnTabPag1Top.Controls.Add(Me.cmdDatiLead)
        Me.pnTabPag1Top.Controls.Add(Me.lbXx_codlead)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_codlead)
        Me.pnTabPag1Top.Controls.Add(Me.lbGoldenList)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_codlead)
        Me.pnTabPag1Top.Controls.Add(Me.cmdMatric)
        Me.pnTabPag1Top.Controls.Add(Me.cmdDesprob)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_codprob)
        Me.pnTabPag1Top.Controls.Add(Me.lbXx_codprob)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_codprob)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_orascad)
        Me.pnTabPag1Top.Controls.Add(Me.edXx_orascad)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_datscad)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_datscad)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_codtchi)
        Me.pnTabPag1Top.Controls.Add(Me.lbXx_codtchi)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_codtchi)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_oggetto)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_oggetto)
        Me.pnTabPag1Top.Controls.Add(Me.lbGaranzia)
        Me.pnTabPag1Top.Controls.Add(Me.lbOnSite)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_matric1)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_matric)
        Me.pnTabPag1Top.Controls.Add(Me.lbXx_codart)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_codart)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_codart)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_idprepag)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_idprepag)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_persona)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_persona)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_respcl)
        Me.pnTabPag1Top.Controls.Add(Me.lbXx_respcl)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_respcl)
        Me.pnTabPag1Top.Controls.Add(Me.edOp_numcontr)
        Me.pnTabPag1Top.Controls.Add(Me.lbOp_numcontr)
        Me.pnTabPag1Top.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTabPag1Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTabPag1Top.Location = New System.Drawing.Point(0, 0)
        Me.pnTabPag1Top.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTabPag1Top.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTabPag1Top.Name = "pnTabPag1Top"
        Me.pnTabPag1Top.NTSActiveTrasparency = True
        Me.pnTabPag1Top.Size = New System.Drawing.Size(771, 251)
        Me.pnTabPag1Top.TabIndex = 0
        Me.pnTabPag1Top.Text = "NtsPanel1"
        Me.ckGaranzia.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckGaranzia.EditValue = True
        Me.ckGaranzia.Location = New System.Drawing.Point(704, 95)
        Me.ckGaranzia.Name = "ckGaranzia"
        Me.ckGaranzia.NTSCheckValue = "S"
        Me.ckGaranzia.NTSUnCheckValue = "N"
        Me.ckGaranzia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckGaranzia.Properties.Appearance.Options.UseBackColor = True
        Me.ckGaranzia.Properties.AutoHeight = False
        Me.ckGaranzia.Properties.Caption = ""
        Me.ckGaranzia.Size = New System.Drawing.Size(20, 19)
        Me.ckGaranzia.TabIndex = 87
        Me.cmdOfferteAperte.Enabled = False
        Me.cmdOfferteAperte.ImagePath = ""
        Me.cmdOfferteAperte.ImageText = ""
        Me.cmdOfferteAperte.Location = New System.Drawing.Point(133, 28)
        Me.cmdOfferteAperte.Name = "cmdOfferteAperte"
        Me.cmdOfferteAperte.NTSContextMenu = Nothing
        Me.cmdOfferteAperte.Size = New System.Drawing.Size(57, 20)
        Me.cmdOfferteAperte.TabIndex = 566
        Me.cmdOfferteAperte.Text = "Offerte"
        Me.edMatrprod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMatrprod.EditValue = ""
        Me.edMatrprod.Location = New System.Drawing.Point(133, 120)
        Me.edMatrprod.Name = "edMatrprod"
        Me.edMatrprod.NTSDbField = ""
        Me.edMatrprod.NTSForzaVisZoom = False
        Me.edMatrprod.NTSOldValue = ""
        Me.edMatrprod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edMatrprod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edMatrprod.Properties.AutoHeight = False
        Me.edMatrprod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMatrprod.Properties.MaxLength = 65536
        Me.edMatrprod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMatrprod.Size = New System.Drawing.Size(387, 20)
        Me.edMatrprod.TabIndex = 157
        Me.lbMatrprod.AutoSize = True
        Me.lbMatrprod.BackColor = System.Drawing.Color.Transparent
        Me.lbMatrprod.Location = New System.Drawing.Point(9, 123)
        Me.lbMatrprod.Name = "lbMatrprod"
        Me.lbMatrprod.NTSDbField = ""
        Me.lbMatrprod.Size = New System.Drawing.Size(105, 13)
        Me.lbMatrprod.TabIndex = 156
        Me.lbMatrprod.Text = "Matricola produttore"
        Me.lbMatrprod.Tooltip = ""
        Me.lbMatrprod.UseMnemonic = False
        Me.cmdSelezionaMatr.ImagePath = ""
        Me.cmdSelezionaMatr.ImageText = ""
        Me.cmdSelezionaMatr.Location = New System.Drawing.Point(526, 120)
        Me.cmdSelezionaMatr.Name = "cmdSelezionaMatr"
        Me.cmdSelezionaMatr.NTSContextMenu = Nothing
        Me.cmdSelezionaMatr.Size = New System.Drawing.Size(115, 22)
        Me.cmdSelezionaMatr.TabIndex = 155
        Me.cmdSelezionaMatr.Text = "Parco cliente"
        Me.cmdMatric.ImagePath = ""
        Me.cmdMatric.ImageText = ""
        Me.cmdMatric.Location = New System.Drawing.Point(647, 120)
        Me.cmdMatric.Name = "cmdMatric"
        Me.cmdMatric.NTSContextMenu = Nothing
        Me.cmdMatric.Size = New System.Drawing.Size(115, 22)
        Me.cmdMatric.TabIndex = 104
        Me.cmdMatric.Text = "Dettaglio matricole..."
        Me.cmdDesprob.ImagePath = ""
        Me.cmdDesprob.ImageText = ""
        Me.cmdDesprob.Location = New System.Drawing.Point(735, 210)
        Me.cmdDesprob.Name = "cmdDesprob"
        Me.cmdDesprob.NTSContextMenu = Nothing
        Me.cmdDesprob.Size = New System.Drawing.Size(27, 20)
        Me.cmdDesprob.TabIndex = 101
        Me.cmdDesprob.Text = "..."
        Me.edOp_codprob.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codprob.EditValue = "0"
        Me.edOp_codprob.Location = New System.Drawing.Point(133, 209)
        Me.edOp_codprob.Name = "edOp_codprob"
        Me.edOp_codprob.NTSDbField = ""
        Me.edOp_codprob.NTSFormat = "0"
        Me.edOp_codprob.NTSForzaVisZoom = False
        Me.edOp_codprob.NTSOldValue = ""
        Me.edOp_codprob.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codprob.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codprob.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codprob.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codprob.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codprob.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codprob.Properties.AutoHeight = False
        Me.edOp_codprob.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codprob.Properties.MaxLength = 65536
        Me.edOp_codprob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codprob.Size = New System.Drawing.Size(79, 20)
        Me.edOp_codprob.TabIndex = 100
        Me.lbXx_codprob.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codprob.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codprob.Location = New System.Drawing.Point(218, 210)
        Me.lbXx_codprob.Name = "lbXx_codprob"
        Me.lbXx_codprob.NTSDbField = ""
        Me.lbXx_codprob.Size = New System.Drawing.Size(507, 20)
        Me.lbXx_codprob.TabIndex = 99
        Me.lbXx_codprob.Tooltip = ""
        Me.lbXx_codprob.UseMnemonic = False
        Me.lbOp_codprob.AutoSize = True
        Me.lbOp_codprob.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codprob.Location = New System.Drawing.Point(9, 212)
        Me.lbOp_codprob.Name = "lbOp_codprob"
        Me.lbOp_codprob.NTSDbField = ""
        Me.lbOp_codprob.Size = New System.Drawing.Size(51, 13)
        Me.lbOp_codprob.TabIndex = 98
        Me.lbOp_codprob.Text = "Problema"
        Me.lbOp_codprob.Tooltip = ""
        Me.lbOp_codprob.UseMnemonic = False
        Me.lbOp_orascad.AutoSize = True
        Me.lbOp_orascad.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_orascad.Location = New System.Drawing.Point(691, 190)
        Me.lbOp_orascad.Name = "lbOp_orascad"
        Me.lbOp_orascad.NTSDbField = ""
        Me.lbOp_orascad.Size = New System.Drawing.Size(11, 13)
        Me.lbOp_orascad.TabIndex = 97
        Me.lbOp_orascad.Text = "/"
        Me.lbOp_orascad.Tooltip = ""
        Me.lbOp_orascad.UseMnemonic = False
        Me.edXx_orascad.Cursor = System.Windows.Forms.Cursors.Default
        Me.edXx_orascad.EditValue = "0"
        Me.edXx_orascad.Location = New System.Drawing.Point(703, 187)
        Me.edXx_orascad.Name = "edXx_orascad"
        Me.edXx_orascad.NTSDbField = ""
        Me.edXx_orascad.NTSFormat = "0"
        Me.edXx_orascad.NTSForzaVisZoom = False
        Me.edXx_orascad.NTSOldValue = ""
        Me.edXx_orascad.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_orascad.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_orascad.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_orascad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_orascad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_orascad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_orascad.Properties.AutoHeight = False
        Me.edXx_orascad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_orascad.Properties.MaxLength = 65536
        Me.edXx_orascad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_orascad.Size = New System.Drawing.Size(59, 20)
        Me.edXx_orascad.TabIndex = 96
        Me.edOp_datscad.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_datscad.EditValue = "01/01/2008"
        Me.edOp_datscad.Location = New System.Drawing.Point(600, 187)
        Me.edOp_datscad.Name = "edOp_datscad"
        Me.edOp_datscad.NTSDbField = ""
        Me.edOp_datscad.NTSForzaVisZoom = False
        Me.edOp_datscad.NTSOldValue = ""
        Me.edOp_datscad.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_datscad.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_datscad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_datscad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_datscad.Properties.AutoHeight = False
        Me.edOp_datscad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_datscad.Properties.MaxLength = 65536
        Me.edOp_datscad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_datscad.Size = New System.Drawing.Size(88, 20)
        Me.edOp_datscad.TabIndex = 95
        Me.lbOp_datscad.AutoSize = True
        Me.lbOp_datscad.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_datscad.Location = New System.Drawing.Point(494, 190)
        Me.lbOp_datscad.Name = "lbOp_datscad"
        Me.lbOp_datscad.NTSDbField = ""
        Me.lbOp_datscad.Size = New System.Drawing.Size(100, 13)
        Me.lbOp_datscad.TabIndex = 94
        Me.lbOp_datscad.Text = "Data/Ora scadenza"
        Me.lbOp_datscad.Tooltip = ""
        Me.lbOp_datscad.UseMnemonic = False
        Me.edOp_codtchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codtchi.EditValue = "0"
        Me.edOp_codtchi.Location = New System.Drawing.Point(133, 187)
        Me.edOp_codtchi.Name = "edOp_codtchi"
        Me.edOp_codtchi.NTSDbField = ""
        Me.edOp_codtchi.NTSFormat = "0"
        Me.edOp_codtchi.NTSForzaVisZoom = False
        Me.edOp_codtchi.NTSOldValue = ""
        Me.edOp_codtchi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codtchi.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codtchi.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codtchi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codtchi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codtchi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codtchi.Properties.AutoHeight = False
        Me.edOp_codtchi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codtchi.Properties.MaxLength = 65536
        Me.edOp_codtchi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codtchi.Size = New System.Drawing.Size(79, 20)
        Me.edOp_codtchi.TabIndex = 93
        Me.lbXx_codtchi.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codtchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codtchi.Location = New System.Drawing.Point(218, 187)
        Me.lbXx_codtchi.Name = "lbXx_codtchi"
        Me.lbXx_codtchi.NTSDbField = ""
        Me.lbXx_codtchi.Size = New System.Drawing.Size(266, 20)
        Me.lbXx_codtchi.TabIndex = 92
        Me.lbXx_codtchi.Tooltip = ""
        Me.lbXx_codtchi.UseMnemonic = False
        Me.lbOp_codtchi.AutoSize = True
        Me.lbOp_codtchi.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codtchi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbOp_codtchi.Location = New System.Drawing.Point(9, 190)
        Me.lbOp_codtchi.Name = "lbOp_codtchi"
        Me.lbOp_codtchi.NTSDbField = ""
        Me.lbOp_codtchi.Size = New System.Drawing.Size(87, 13)
        Me.lbOp_codtchi.TabIndex = 91
        Me.lbOp_codtchi.Text = "Tipo chiamata"
        Me.lbOp_codtchi.Tooltip = ""
        Me.lbOp_codtchi.UseMnemonic = False
        Me.edOp_oggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_oggetto.EditValue = ""
        Me.edOp_oggetto.Location = New System.Drawing.Point(133, 165)
        Me.edOp_oggetto.Name = "edOp_oggetto"
        Me.edOp_oggetto.NTSDbField = ""
        Me.edOp_oggetto.NTSForzaVisZoom = False
        Me.edOp_oggetto.NTSOldValue = ""
        Me.edOp_oggetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_oggetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_oggetto.Properties.AutoHeight = False
        Me.edOp_oggetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_oggetto.Properties.MaxLength = 65536
        Me.edOp_oggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_oggetto.Size = New System.Drawing.Size(629, 20)
        Me.edOp_oggetto.TabIndex = 90
        Me.lbOp_oggetto.AutoSize = True
        Me.lbOp_oggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_oggetto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbOp_oggetto.Location = New System.Drawing.Point(9, 168)
        Me.lbOp_oggetto.Name = "lbOp_oggetto"
        Me.lbOp_oggetto.NTSDbField = ""
        Me.lbOp_oggetto.Size = New System.Drawing.Size(53, 13)
        Me.lbOp_oggetto.TabIndex = 89
        Me.lbOp_oggetto.Text = "Oggetto"
        Me.lbOp_oggetto.Tooltip = ""
        Me.lbOp_oggetto.UseMnemonic = False
        Me.lbGaranzia.AutoSize = True
        Me.lbGaranzia.BackColor = System.Drawing.Color.Transparent
        Me.lbGaranzia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbGaranzia.Location = New System.Drawing.Point(720, 97)
        Me.lbGaranzia.Name = "lbGaranzia"
        Me.lbGaranzia.NTSDbField = ""
        Me.lbGaranzia.Size = New System.Drawing.Size(46, 13)
        Me.lbGaranzia.TabIndex = 88
        Me.lbGaranzia.Text = "IN GAR"
        Me.lbGaranzia.Tooltip = ""
        Me.lbGaranzia.UseMnemonic = False
        Me.lbOnSite.AutoSize = True
        Me.lbOnSite.BackColor = System.Drawing.Color.Transparent
        Me.lbOnSite.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbOnSite.ForeColor = System.Drawing.Color.Red
        Me.lbOnSite.Location = New System.Drawing.Point(105, 100)
        Me.lbOnSite.Name = "lbOnSite"
        Me.lbOnSite.NTSDbField = ""
        Me.lbOnSite.Size = New System.Drawing.Size(22, 13)
        Me.lbOnSite.TabIndex = 86
        Me.lbOnSite.Text = "OS"
        Me.lbOnSite.Tooltip = ""
        Me.lbOnSite.UseMnemonic = False
        Me.edOp_matric1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edOp_matric1.EditValue = ""
        Me.edOp_matric1.Location = New System.Drawing.Point(542, 95)
        Me.edOp_matric1.Name = "edOp_matric1"
        Me.edOp_matric1.NTSDbField = ""
        Me.edOp_matric1.NTSForzaVisZoom = False
        Me.edOp_matric1.NTSOldValue = ""
        Me.edOp_matric1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_matric1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_matric1.Properties.AutoHeight = False
        Me.edOp_matric1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_matric1.Properties.MaxLength = 65536
        Me.edOp_matric1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_matric1.Size = New System.Drawing.Size(160, 20)
        Me.edOp_matric1.TabIndex = 85
        Me.lbOp_matric.AutoSize = True
        Me.lbOp_matric.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_matric.Location = New System.Drawing.Point(525, 98)
        Me.lbOp_matric.Name = "lbOp_matric"
        Me.lbOp_matric.NTSDbField = ""
        Me.lbOp_matric.Size = New System.Drawing.Size(11, 13)
        Me.lbOp_matric.TabIndex = 84
        Me.lbOp_matric.Text = "/"
        Me.lbOp_matric.Tooltip = ""
        Me.lbOp_matric.UseMnemonic = False
        Me.lbXx_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codart.Location = New System.Drawing.Point(315, 97)
        Me.lbXx_codart.Name = "lbXx_codart"
        Me.lbXx_codart.NTSDbField = ""
        Me.lbXx_codart.Size = New System.Drawing.Size(205, 20)
        Me.lbXx_codart.TabIndex = 83
        Me.lbXx_codart.Tooltip = ""
        Me.lbXx_codart.UseMnemonic = False
        Me.edOp_codart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codart.EditValue = ""
        Me.edOp_codart.Location = New System.Drawing.Point(133, 97)
        Me.edOp_codart.Name = "edOp_codart"
        Me.edOp_codart.NTSDbField = ""
        Me.edOp_codart.NTSForzaVisZoom = False
        Me.edOp_codart.NTSOldValue = ""
        Me.edOp_codart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codart.Properties.AutoHeight = False
        Me.edOp_codart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codart.Properties.MaxLength = 65536
        Me.edOp_codart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codart.Size = New System.Drawing.Size(176, 20)
        Me.edOp_codart.TabIndex = 82
        Me.lbOp_codart.AutoSize = True
        Me.lbOp_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codart.Location = New System.Drawing.Point(9, 100)
        Me.lbOp_codart.Name = "lbOp_codart"
        Me.lbOp_codart.NTSDbField = ""
        Me.lbOp_codart.Size = New System.Drawing.Size(90, 13)
        Me.lbOp_codart.TabIndex = 81
        Me.lbOp_codart.Text = "Modello/matricola"
        Me.lbOp_codart.Tooltip = ""
        Me.lbOp_codart.UseMnemonic = False
        Me.edOp_idprepag.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_idprepag.EditValue = "0"
        Me.edOp_idprepag.Location = New System.Drawing.Point(690, 25)
        Me.edOp_idprepag.Name = "edOp_idprepag"
        Me.edOp_idprepag.NTSDbField = ""
        Me.edOp_idprepag.NTSFormat = "0"
        Me.edOp_idprepag.NTSForzaVisZoom = False
        Me.edOp_idprepag.NTSOldValue = ""
        Me.edOp_idprepag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_idprepag.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_idprepag.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_idprepag.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_idprepag.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_idprepag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_idprepag.Properties.AutoHeight = False
        Me.edOp_idprepag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_idprepag.Properties.MaxLength = 65536
        Me.edOp_idprepag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_idprepag.Size = New System.Drawing.Size(72, 20)
        Me.edOp_idprepag.TabIndex = 80
        Me.edOp_idprepag.TabStop = False
        Me.lbOp_idprepag.AutoSize = True
        Me.lbOp_idprepag.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_idprepag.Location = New System.Drawing.Point(571, 28)
        Me.lbOp_idprepag.Name = "lbOp_idprepag"
        Me.lbOp_idprepag.NTSDbField = ""
        Me.lbOp_idprepag.Size = New System.Drawing.Size(71, 13)
        Me.lbOp_idprepag.TabIndex = 79
        Me.lbOp_idprepag.Text = "ID Prepagato"
        Me.lbOp_idprepag.Tooltip = ""
        Me.lbOp_idprepag.UseMnemonic = False
        Me.lbOp_persona.AutoSize = True
        Me.lbOp_persona.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_persona.Location = New System.Drawing.Point(526, 52)
        Me.lbOp_persona.Name = "lbOp_persona"
        Me.lbOp_persona.NTSDbField = ""
        Me.lbOp_persona.Size = New System.Drawing.Size(11, 13)
        Me.lbOp_persona.TabIndex = 78
        Me.lbOp_persona.Text = "/"
        Me.lbOp_persona.Tooltip = ""
        Me.lbOp_persona.UseMnemonic = False
        Me.edOp_persona.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_persona.EditValue = ""
        Me.edOp_persona.Location = New System.Drawing.Point(542, 51)
        Me.edOp_persona.Name = "edOp_persona"
        Me.edOp_persona.NTSDbField = ""
        Me.edOp_persona.NTSForzaVisZoom = False
        Me.edOp_persona.NTSOldValue = ""
        Me.edOp_persona.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_persona.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_persona.Properties.AutoHeight = False
        Me.edOp_persona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_persona.Properties.MaxLength = 65536
        Me.edOp_persona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_persona.Size = New System.Drawing.Size(220, 20)
        Me.edOp_persona.TabIndex = 77
        Me.edOp_respcl.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_respcl.EditValue = "0"
        Me.edOp_respcl.Location = New System.Drawing.Point(133, 51)
        Me.edOp_respcl.Name = "edOp_respcl"
        Me.edOp_respcl.NTSDbField = ""
        Me.edOp_respcl.NTSFormat = "0"
        Me.edOp_respcl.NTSForzaVisZoom = False
        Me.edOp_respcl.NTSOldValue = ""
        Me.edOp_respcl.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_respcl.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_respcl.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_respcl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_respcl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_respcl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_respcl.Properties.AutoHeight = False
    End Sub

End Class
