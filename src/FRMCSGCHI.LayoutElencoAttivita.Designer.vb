Partial Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart7()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCHI))
        '
        'edAp_note
        '
        Me.edAp_note.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_note.Size = New System.Drawing.Size(215, 19)
        Me.edAp_note.TabIndex = 145
        '
        'lbAp_note
        '
        Me.lbAp_note.AutoSize = True
        Me.lbAp_note.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_note.Location = New System.Drawing.Point(5, 58)
        Me.lbAp_note.Name = "lbAp_note"
        Me.lbAp_note.NTSDbField = ""
        Me.lbAp_note.Size = New System.Drawing.Size(30, 13)
        Me.lbAp_note.TabIndex = 137
        Me.lbAp_note.Text = "Note"
        Me.lbAp_note.Tooltip = ""
        Me.lbAp_note.UseMnemonic = False
        '
        'cmdZoomApopinc
        '
        Me.cmdZoomApopinc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomApopinc.Appearance.Options.UseFont = True
        Me.cmdZoomApopinc.Image = CType(resources.GetObject("cmdZoomApopinc.Image"), System.Drawing.Image)
        Me.cmdZoomApopinc.ImagePath = ""
        Me.cmdZoomApopinc.ImageText = ""
        Me.cmdZoomApopinc.Location = New System.Drawing.Point(287, 79)
        Me.cmdZoomApopinc.Name = "cmdZoomApopinc"
        Me.cmdZoomApopinc.NTSContextMenu = Nothing
        Me.cmdZoomApopinc.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomApopinc.TabIndex = 149
        Me.cmdZoomApopinc.Text = "..."
        Me.cmdZoomApopinc.ToolTip = "Calendario"
        '
        'lbAp_opinc
        '
        Me.lbAp_opinc.AutoSize = True
        Me.lbAp_opinc.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_opinc.Location = New System.Drawing.Point(5, 81)
        Me.lbAp_opinc.Name = "lbAp_opinc"
        Me.lbAp_opinc.NTSDbField = ""
        Me.lbAp_opinc.Size = New System.Drawing.Size(57, 13)
        Me.lbAp_opinc.TabIndex = 122
        Me.lbAp_opinc.Text = "Operatore"
        Me.lbAp_opinc.Tooltip = ""
        Me.lbAp_opinc.UseMnemonic = False
        '
        'lbXx_apopinc
        '
        Me.lbXx_apopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_apopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_apopinc.Location = New System.Drawing.Point(166, 79)
        Me.lbXx_apopinc.Name = "lbXx_apopinc"
        Me.lbXx_apopinc.NTSDbField = ""
        Me.lbXx_apopinc.Size = New System.Drawing.Size(114, 20)
        Me.lbXx_apopinc.TabIndex = 123
        Me.lbXx_apopinc.Tooltip = ""
        Me.lbXx_apopinc.UseMnemonic = False
        '
        'edAp_opinc
        '
        Me.edAp_opinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_opinc.EditValue = "0"
        Me.edAp_opinc.Location = New System.Drawing.Point(102, 80)
        Me.edAp_opinc.Name = "edAp_opinc"
        Me.edAp_opinc.NTSDbField = ""
        Me.edAp_opinc.NTSFormat = "0"
        Me.edAp_opinc.NTSForzaVisZoom = False
        Me.edAp_opinc.NTSOldValue = ""
        Me.edAp_opinc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAp_opinc.Properties.Appearance.Options.UseBackColor = True
        Me.edAp_opinc.Properties.Appearance.Options.UseTextOptions = True
        Me.edAp_opinc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAp_opinc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_opinc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_opinc.Properties.AutoHeight = False
        Me.edAp_opinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_opinc.Properties.MaxLength = 65536
        Me.edAp_opinc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_opinc.Size = New System.Drawing.Size(58, 20)
        Me.edAp_opinc.TabIndex = 124
        '
        'edAp_codtchi
        '
        Me.edAp_codtchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_codtchi.EditValue = "0"
        Me.edAp_codtchi.Location = New System.Drawing.Point(194, 6)
        Me.edAp_codtchi.Name = "edAp_codtchi"
        Me.edAp_codtchi.NTSDbField = ""
        Me.edAp_codtchi.NTSFormat = "0"
        Me.edAp_codtchi.NTSForzaVisZoom = False
        Me.edAp_codtchi.NTSOldValue = ""
        Me.edAp_codtchi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAp_codtchi.Properties.Appearance.Options.UseBackColor = True
        Me.edAp_codtchi.Properties.Appearance.Options.UseTextOptions = True
        Me.edAp_codtchi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAp_codtchi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_codtchi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_codtchi.Properties.AutoHeight = False
        Me.edAp_codtchi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_codtchi.Properties.MaxLength = 65536
        Me.edAp_codtchi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_codtchi.Size = New System.Drawing.Size(58, 20)
        Me.edAp_codtchi.TabIndex = 116
        '
        'lbXx_apcodtchi
        '
        Me.lbXx_apcodtchi.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_apcodtchi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_apcodtchi.Location = New System.Drawing.Point(258, 6)
        Me.lbXx_apcodtchi.Name = "lbXx_apcodtchi"
        Me.lbXx_apcodtchi.NTSDbField = ""
        Me.lbXx_apcodtchi.Size = New System.Drawing.Size(134, 20)
        Me.lbXx_apcodtchi.TabIndex = 115
        Me.lbXx_apcodtchi.Tooltip = ""
        Me.lbXx_apcodtchi.UseMnemonic = False
        '
        'lbAp_codtchi
        '
        Me.lbAp_codtchi.AutoSize = True
        Me.lbAp_codtchi.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_codtchi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbAp_codtchi.Location = New System.Drawing.Point(108, 9)
        Me.lbAp_codtchi.Name = "lbAp_codtchi"
        Me.lbAp_codtchi.NTSDbField = ""
        Me.lbAp_codtchi.Size = New System.Drawing.Size(87, 13)
        Me.lbAp_codtchi.TabIndex = 114
        Me.lbAp_codtchi.Text = "Tipo chiamata"
        Me.lbAp_codtchi.Tooltip = ""
        Me.lbAp_codtchi.UseMnemonic = False
        '
        'lbAp_oggetto
        '
        Me.lbAp_oggetto.AutoSize = True
        Me.lbAp_oggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_oggetto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbAp_oggetto.Location = New System.Drawing.Point(6, 38)
        Me.lbAp_oggetto.Name = "lbAp_oggetto"
        Me.lbAp_oggetto.NTSDbField = ""
        Me.lbAp_oggetto.Size = New System.Drawing.Size(53, 13)
        Me.lbAp_oggetto.TabIndex = 117
        Me.lbAp_oggetto.Text = "Oggetto"
        Me.lbAp_oggetto.Tooltip = ""
        Me.lbAp_oggetto.UseMnemonic = False
        '
        'cmdSvolSucc
        '
        Me.cmdSvolSucc.ImagePath = ""
        Me.cmdSvolSucc.ImageText = ""
        Me.cmdSvolSucc.Location = New System.Drawing.Point(87, 4)
        Me.cmdSvolSucc.Name = "cmdSvolSucc"
        Me.cmdSvolSucc.NTSContextMenu = Nothing
        Me.cmdSvolSucc.Size = New System.Drawing.Size(20, 20)
        Me.cmdSvolSucc.TabIndex = 152
        Me.cmdSvolSucc.Text = ">"
        '
        'edAp_oggetto
        '
        Me.edAp_oggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_oggetto.EditValue = ""
        Me.edAp_oggetto.Location = New System.Drawing.Point(87, 33)
        Me.edAp_oggetto.Name = "edAp_oggetto"
        Me.edAp_oggetto.NTSDbField = ""
        Me.edAp_oggetto.NTSForzaVisZoom = False
        Me.edAp_oggetto.NTSOldValue = ""
        Me.edAp_oggetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_oggetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_oggetto.Properties.AutoHeight = False
        Me.edAp_oggetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_oggetto.Properties.MaxLength = 65536
        Me.edAp_oggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_oggetto.Size = New System.Drawing.Size(280, 20)
        Me.edAp_oggetto.TabIndex = 118
        '
        'edAp_luogo
        '
        Me.edAp_luogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_luogo.EditValue = ""
        Me.edAp_luogo.Location = New System.Drawing.Point(455, 33)
        Me.edAp_luogo.Name = "edAp_luogo"
        Me.edAp_luogo.NTSDbField = ""
        Me.edAp_luogo.NTSForzaVisZoom = False
        Me.edAp_luogo.NTSOldValue = ""
        Me.edAp_luogo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_luogo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_luogo.Properties.AutoHeight = False
        Me.edAp_luogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_luogo.Properties.MaxLength = 65536
        Me.edAp_luogo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_luogo.Size = New System.Drawing.Size(127, 20)
        Me.edAp_luogo.TabIndex = 131
        '
        'cmdSvolPrec
        '
        Me.cmdSvolPrec.ImagePath = ""
        Me.cmdSvolPrec.ImageText = ""
        Me.cmdSvolPrec.Location = New System.Drawing.Point(9, 4)
        Me.cmdSvolPrec.Name = "cmdSvolPrec"
        Me.cmdSvolPrec.NTSContextMenu = Nothing
        Me.cmdSvolPrec.Size = New System.Drawing.Size(20, 20)
        Me.cmdSvolPrec.TabIndex = 151
        Me.cmdSvolPrec.Text = "<"
        '
        'lbAp_luogo
        '
        Me.lbAp_luogo.AutoSize = True
        Me.lbAp_luogo.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_luogo.Location = New System.Drawing.Point(376, 36)
        Me.lbAp_luogo.Name = "lbAp_luogo"
        Me.lbAp_luogo.NTSDbField = ""
        Me.lbAp_luogo.Size = New System.Drawing.Size(73, 13)
        Me.lbAp_luogo.TabIndex = 132
        Me.lbAp_luogo.Text = "Luogo attività"
        Me.lbAp_luogo.Tooltip = ""
        Me.lbAp_luogo.UseMnemonic = False
        '
        'edAp_codtaco
        '
        Me.edAp_codtaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_codtaco.EditValue = "0"
        Me.edAp_codtaco.Location = New System.Drawing.Point(455, 6)
        Me.edAp_codtaco.Name = "edAp_codtaco"
        Me.edAp_codtaco.NTSDbField = ""
        Me.edAp_codtaco.NTSFormat = "0"
        Me.edAp_codtaco.NTSForzaVisZoom = False
        Me.edAp_codtaco.NTSOldValue = ""
        Me.edAp_codtaco.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAp_codtaco.Properties.Appearance.Options.UseBackColor = True
        Me.edAp_codtaco.Properties.Appearance.Options.UseTextOptions = True
        Me.edAp_codtaco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAp_codtaco.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_codtaco.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_codtaco.Properties.AutoHeight = False
        Me.edAp_codtaco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_codtaco.Properties.MaxLength = 65536
        Me.edAp_codtaco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_codtaco.Size = New System.Drawing.Size(61, 20)
        Me.edAp_codtaco.TabIndex = 121
        '
        'edAp_persona
        '
        Me.edAp_persona.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAp_persona.EditValue = ""
        Me.edAp_persona.Location = New System.Drawing.Point(666, 32)
        Me.edAp_persona.Name = "edAp_persona"
        Me.edAp_persona.NTSDbField = ""
        Me.edAp_persona.NTSForzaVisZoom = False
        Me.edAp_persona.NTSOldValue = ""
        Me.edAp_persona.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAp_persona.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAp_persona.Properties.AutoHeight = False
        Me.edAp_persona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAp_persona.Properties.MaxLength = 65536
        Me.edAp_persona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAp_persona.Size = New System.Drawing.Size(96, 20)
        Me.edAp_persona.TabIndex = 133
        '
        'lbXx_apcodtaco
        '
        Me.lbXx_apcodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_apcodtaco.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_apcodtaco.Location = New System.Drawing.Point(519, 6)
        Me.lbXx_apcodtaco.Name = "lbXx_apcodtaco"
        Me.lbXx_apcodtaco.NTSDbField = ""
        Me.lbXx_apcodtaco.Size = New System.Drawing.Size(243, 20)
        Me.lbXx_apcodtaco.TabIndex = 120
        Me.lbXx_apcodtaco.Tooltip = ""
        Me.lbXx_apcodtaco.UseMnemonic = False
        '
        'lbAp_persona
        '
        Me.lbAp_persona.AutoSize = True
        Me.lbAp_persona.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_persona.Location = New System.Drawing.Point(585, 36)
        Me.lbAp_persona.Name = "lbAp_persona"
        Me.lbAp_persona.NTSDbField = ""
        Me.lbAp_persona.Size = New System.Drawing.Size(75, 13)
        Me.lbAp_persona.TabIndex = 134
        Me.lbAp_persona.Text = "Pers. del Lead"
        Me.lbAp_persona.Tooltip = ""
        Me.lbAp_persona.UseMnemonic = False
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Controls.Add(Me.pnTabPag1Bottom)
        Me.NtsTabPage1.Controls.Add(Me.pnTabPag1Top)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(771, 449)
        Me.NtsTabPage1.Text = "&1 Testata"
        '
        'pnTabPag1Bottom
        '
        Me.pnTabPag1Bottom.AllowDrop = True
        Me.pnTabPag1Bottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabPag1Bottom.Appearance.Options.UseBackColor = True
        Me.pnTabPag1Bottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabPag1Bottom.Controls.Add(Me.edOp_codperv)
        Me.pnTabPag1Bottom.Controls.Add(Me.grVisAttprevc)
        Me.pnTabPag1Bottom.Controls.Add(Me.fmFrame2)
        Me.pnTabPag1Bottom.Controls.Add(Me.fmFrame1)
        Me.pnTabPag1Bottom.Controls.Add(Me.lbOp_opricc)
        Me.pnTabPag1Bottom.Controls.Add(Me.edOp_opricc)
        Me.pnTabPag1Bottom.Controls.Add(Me.lbXx_codperv)
        Me.pnTabPag1Bottom.Controls.Add(Me.lbOp_codperv)
        Me.pnTabPag1Bottom.Controls.Add(Me.lbXx_opricc)
        Me.pnTabPag1Bottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTabPag1Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTabPag1Bottom.Location = New System.Drawing.Point(0, 251)
        Me.pnTabPag1Bottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTabPag1Bottom.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTabPag1Bottom.Name = "pnTabPag1Bottom"
        Me.pnTabPag1Bottom.NTSActiveTrasparency = True
        Me.pnTabPag1Bottom.Size = New System.Drawing.Size(771, 198)
        Me.pnTabPag1Bottom.TabIndex = 68
        Me.pnTabPag1Bottom.Text = "NtsPanel1"
        '
        'grVisAttprevc
        '
        Me.grVisAttprevc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.grVisAttprevc.EmbeddedNavigator.Name = ""
        Me.grVisAttprevc.Location = New System.Drawing.Point(368, 6)
        Me.grVisAttprevc.MainView = Me.grvVisAttprevc
        Me.grVisAttprevc.Name = "grVisAttprevc"
        Me.grVisAttprevc.Size = New System.Drawing.Size(394, 189)
        Me.grVisAttprevc.TabIndex = 112
        Me.grVisAttprevc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvVisAttprevc})
        '
        'grvVisAttprevc
        '
        Me.grvVisAttprevc.ActiveFilterEnabled = False
        Me.grvVisAttprevc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ap_codattp, Me.ap_dataprev, Me.ap_oggetto, Me.ap_opinc, Me.xx_apopinc, Me.ap_confermato, Me.ap_flevas})
        Me.grvVisAttprevc.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvVisAttprevc.Enabled = True
        Me.grvVisAttprevc.GridControl = Me.grVisAttprevc
        Me.grvVisAttprevc.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.grvVisAttprevc.MinRowHeight = 14
        Me.grvVisAttprevc.Name = "grvVisAttprevc"
        Me.grvVisAttprevc.NTSAllowDelete = True
        Me.grvVisAttprevc.NTSAllowInsert = True
        Me.grvVisAttprevc.NTSAllowUpdate = True
        Me.grvVisAttprevc.NTSMenuContext = Nothing
        Me.grvVisAttprevc.OptionsCustomization.AllowRowSizing = True
        Me.grvVisAttprevc.OptionsFilter.AllowFilterEditor = False
        Me.grvVisAttprevc.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvVisAttprevc.OptionsNavigation.UseTabKey = False
        Me.grvVisAttprevc.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvVisAttprevc.OptionsView.ColumnAutoWidth = False
        Me.grvVisAttprevc.OptionsView.EnableAppearanceEvenRow = True
        Me.grvVisAttprevc.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvVisAttprevc.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvVisAttprevc.OptionsView.ShowGroupPanel = False
        Me.grvVisAttprevc.RowHeight = 16
        '
        'ap_codattp
        '
        Me.ap_codattp.AppearanceCell.Options.UseBackColor = True
        Me.ap_codattp.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_codattp.Caption = "ID"
        Me.ap_codattp.Enabled = False
        Me.ap_codattp.FieldName = "ap_codattp"
        Me.ap_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codattp.Name = "ap_codattp"
        Me.ap_codattp.NTSRepositoryComboBox = Nothing
        Me.ap_codattp.NTSRepositoryItemCheck = Nothing
        Me.ap_codattp.NTSRepositoryItemMemo = Nothing
        Me.ap_codattp.NTSRepositoryItemText = Nothing
        Me.ap_codattp.OptionsColumn.AllowEdit = False
        Me.ap_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_codattp.OptionsColumn.ReadOnly = True
        Me.ap_codattp.OptionsFilter.AllowFilter = False
        Me.ap_codattp.Visible = True
        Me.ap_codattp.VisibleIndex = 0
        Me.ap_codattp.Width = 49
        '
        'ap_dataprev
        '
        Me.ap_dataprev.AppearanceCell.Options.UseBackColor = True
        Me.ap_dataprev.AppearanceCell.Options.UseTextOptions = True
        Me.ap_dataprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_dataprev.Caption = "Data"
        Me.ap_dataprev.Enabled = False
        Me.ap_dataprev.FieldName = "ap_dataprev"
        Me.ap_dataprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_dataprev.Name = "ap_dataprev"
        Me.ap_dataprev.NTSRepositoryComboBox = Nothing
        Me.ap_dataprev.NTSRepositoryItemCheck = Nothing
        Me.ap_dataprev.NTSRepositoryItemMemo = Nothing
        Me.ap_dataprev.NTSRepositoryItemText = Nothing
        Me.ap_dataprev.OptionsColumn.AllowEdit = False
        Me.ap_dataprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_dataprev.OptionsColumn.ReadOnly = True
        Me.ap_dataprev.OptionsFilter.AllowFilter = False
        Me.ap_dataprev.Visible = True
        Me.ap_dataprev.VisibleIndex = 1
        Me.ap_dataprev.Width = 132
        '
        'ap_oggetto
        '
        Me.ap_oggetto.AppearanceCell.Options.UseBackColor = True
        Me.ap_oggetto.AppearanceCell.Options.UseTextOptions = True
        Me.ap_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_oggetto.Caption = "Oggetto"
        Me.ap_oggetto.Enabled = False
        Me.ap_oggetto.FieldName = "ap_oggetto"
        Me.ap_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_oggetto.Name = "ap_oggetto"
        Me.ap_oggetto.NTSRepositoryComboBox = Nothing
        Me.ap_oggetto.NTSRepositoryItemCheck = Nothing
        Me.ap_oggetto.NTSRepositoryItemMemo = Nothing
        Me.ap_oggetto.NTSRepositoryItemText = Nothing
        Me.ap_oggetto.OptionsColumn.AllowEdit = False
        Me.ap_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_oggetto.OptionsColumn.ReadOnly = True
        Me.ap_oggetto.OptionsFilter.AllowFilter = False
        Me.ap_oggetto.Visible = True
        Me.ap_oggetto.VisibleIndex = 2
        Me.ap_oggetto.Width = 106
        '
        'ap_opinc
        '
        Me.ap_opinc.AppearanceCell.Options.UseBackColor = True
        Me.ap_opinc.AppearanceCell.Options.UseTextOptions = True
        Me.ap_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_opinc.Caption = "Incaricato"
        Me.ap_opinc.Enabled = False
        Me.ap_opinc.FieldName = "ap_opinc"
        Me.ap_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_opinc.Name = "ap_opinc"
        Me.ap_opinc.NTSRepositoryComboBox = Nothing
        Me.ap_opinc.NTSRepositoryItemCheck = Nothing
        Me.ap_opinc.NTSRepositoryItemMemo = Nothing
        Me.ap_opinc.NTSRepositoryItemText = Nothing
        Me.ap_opinc.OptionsColumn.AllowEdit = False
        Me.ap_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_opinc.OptionsColumn.ReadOnly = True
        Me.ap_opinc.OptionsFilter.AllowFilter = False
        Me.ap_opinc.Visible = True
        Me.ap_opinc.VisibleIndex = 3
        Me.ap_opinc.Width = 105
        '
        'xx_apopinc
        '
        Me.xx_apopinc.AppearanceCell.Options.UseBackColor = True
        Me.xx_apopinc.AppearanceCell.Options.UseTextOptions = True
        Me.xx_apopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_apopinc.Caption = "Descrizione incaricato"
        Me.xx_apopinc.Enabled = False
        Me.xx_apopinc.FieldName = "xx_apopinc"
        Me.xx_apopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_apopinc.Name = "xx_apopinc"
        Me.xx_apopinc.NTSRepositoryComboBox = Nothing
        Me.xx_apopinc.NTSRepositoryItemCheck = Nothing
        Me.xx_apopinc.NTSRepositoryItemMemo = Nothing
        Me.xx_apopinc.NTSRepositoryItemText = Nothing
        Me.xx_apopinc.OptionsColumn.AllowEdit = False
        Me.xx_apopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_apopinc.OptionsColumn.ReadOnly = True
        Me.xx_apopinc.OptionsFilter.AllowFilter = False
        Me.xx_apopinc.Visible = True
        Me.xx_apopinc.VisibleIndex = 4
        Me.xx_apopinc.Width = 169
        '
        'ap_confermato
        '
        Me.ap_confermato.AppearanceCell.Options.UseBackColor = True
        Me.ap_confermato.AppearanceCell.Options.UseTextOptions = True
        Me.ap_confermato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_confermato.Caption = "Confermata"
        Me.ap_confermato.Enabled = False
        Me.ap_confermato.FieldName = "ap_confermato"
        Me.ap_confermato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_confermato.Name = "ap_confermato"
        Me.ap_confermato.NTSRepositoryComboBox = Nothing
        Me.ap_confermato.NTSRepositoryItemCheck = Nothing
        Me.ap_confermato.NTSRepositoryItemMemo = Nothing
        Me.ap_confermato.NTSRepositoryItemText = Nothing
        Me.ap_confermato.OptionsColumn.AllowEdit = False
        Me.ap_confermato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_confermato.OptionsColumn.ReadOnly = True
        Me.ap_confermato.OptionsFilter.AllowFilter = False
        Me.ap_confermato.Visible = True
        Me.ap_confermato.VisibleIndex = 5
        '
        'ap_flevas
        '
        Me.ap_flevas.AppearanceCell.Options.UseBackColor = True
        Me.ap_flevas.AppearanceCell.Options.UseTextOptions = True
        Me.ap_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_flevas.Caption = "Evasa"
        Me.ap_flevas.Enabled = False
        Me.ap_flevas.FieldName = "ap_flevas"
        Me.ap_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_flevas.Name = "ap_flevas"
        Me.ap_flevas.NTSRepositoryComboBox = Nothing
        Me.ap_flevas.NTSRepositoryItemCheck = Nothing
        Me.ap_flevas.NTSRepositoryItemMemo = Nothing
        Me.ap_flevas.NTSRepositoryItemText = Nothing
        Me.ap_flevas.OptionsColumn.AllowEdit = False
        Me.ap_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_flevas.OptionsColumn.ReadOnly = True
        Me.ap_flevas.OptionsFilter.AllowFilter = False
        Me.ap_flevas.Visible = True
        Me.ap_flevas.VisibleIndex = 6
        Me.ap_flevas.Width = 159
        '
        'fmFrame2
        '
        Me.fmFrame2.AllowDrop = True
        Me.fmFrame2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame2.Appearance.Options.UseBackColor = True
        Me.fmFrame2.Controls.Add(Me.lbOp_orachiu)
        Me.fmFrame2.Controls.Add(Me.edXx_orachiu)
        Me.fmFrame2.Controls.Add(Me.edOp_datchiu)
        Me.fmFrame2.Controls.Add(Me.lbOp_datchiu)
        Me.fmFrame2.Controls.Add(Me.lbXx_codmsos)
        Me.fmFrame2.Controls.Add(Me.edOp_codmsos)
        Me.fmFrame2.Controls.Add(Me.lbOp_codmsos)
        Me.fmFrame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame2.Location = New System.Drawing.Point(12, 88)
        Me.fmFrame2.Name = "fmFrame2"
        Me.fmFrame2.ShowCaption = False
        Me.fmFrame2.Size = New System.Drawing.Size(341, 52)
        Me.fmFrame2.TabIndex = 108
        '
        'lbOp_orachiu
        '
        Me.lbOp_orachiu.AutoSize = True
        Me.lbOp_orachiu.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_orachiu.Location = New System.Drawing.Point(215, 30)
        Me.lbOp_orachiu.Name = "lbOp_orachiu"
        Me.lbOp_orachiu.NTSDbField = ""
        Me.lbOp_orachiu.Size = New System.Drawing.Size(11, 13)
        Me.lbOp_orachiu.TabIndex = 117
        Me.lbOp_orachiu.Text = "/"
        Me.lbOp_orachiu.Tooltip = ""
        Me.lbOp_orachiu.UseMnemonic = False
        '
        'edXx_orachiu
        '
        Me.edXx_orachiu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edXx_orachiu.EditValue = "0"
        Me.edXx_orachiu.Location = New System.Drawing.Point(227, 27)
        Me.edXx_orachiu.Name = "edXx_orachiu"
        Me.edXx_orachiu.NTSDbField = ""
        Me.edXx_orachiu.NTSFormat = "0"
        Me.edXx_orachiu.NTSForzaVisZoom = False
        Me.edXx_orachiu.NTSOldValue = ""
        Me.edXx_orachiu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edXx_orachiu.Properties.Appearance.Options.UseBackColor = True
        Me.edXx_orachiu.Properties.Appearance.Options.UseTextOptions = True
        Me.edXx_orachiu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXx_orachiu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edXx_orachiu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edXx_orachiu.Properties.AutoHeight = False
        Me.edXx_orachiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXx_orachiu.Properties.MaxLength = 65536
        Me.edXx_orachiu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edXx_orachiu.Size = New System.Drawing.Size(69, 20)
        Me.edXx_orachiu.TabIndex = 116
        '
        'edOp_datchiu
        '
        Me.edOp_datchiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_datchiu.EditValue = "01/01/2008"
        Me.edOp_datchiu.Location = New System.Drawing.Point(123, 27)
        Me.edOp_datchiu.Name = "edOp_datchiu"
        Me.edOp_datchiu.NTSDbField = ""
        Me.edOp_datchiu.NTSForzaVisZoom = False
        Me.edOp_datchiu.NTSOldValue = ""
        Me.edOp_datchiu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_datchiu.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_datchiu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_datchiu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_datchiu.Properties.AutoHeight = False
        Me.edOp_datchiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_datchiu.Properties.MaxLength = 65536
        Me.edOp_datchiu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_datchiu.Size = New System.Drawing.Size(88, 20)
        Me.edOp_datchiu.TabIndex = 115
        '
        'lbOp_datchiu
        '
        Me.lbOp_datchiu.AutoSize = True
        Me.lbOp_datchiu.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_datchiu.Location = New System.Drawing.Point(5, 30)
        Me.lbOp_datchiu.Name = "lbOp_datchiu"
        Me.lbOp_datchiu.NTSDbField = ""
        Me.lbOp_datchiu.Size = New System.Drawing.Size(95, 13)
        Me.lbOp_datchiu.TabIndex = 114
        Me.lbOp_datchiu.Text = "Data/Ora chiusura"
        Me.lbOp_datchiu.Tooltip = ""
        Me.lbOp_datchiu.UseMnemonic = False
        '
        'lbXx_codmsos
        '
        Me.lbXx_codmsos.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codmsos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codmsos.Location = New System.Drawing.Point(186, 5)
        Me.lbXx_codmsos.Name = "lbXx_codmsos"
        Me.lbXx_codmsos.NTSDbField = ""
        Me.lbXx_codmsos.Size = New System.Drawing.Size(150, 20)
        Me.lbXx_codmsos.TabIndex = 112
        Me.lbXx_codmsos.Tooltip = ""
        Me.lbXx_codmsos.UseMnemonic = False
        '
        'edOp_codmsos
        '
        Me.edOp_codmsos.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codmsos.EditValue = "0"
        Me.edOp_codmsos.Location = New System.Drawing.Point(123, 5)
        Me.edOp_codmsos.Name = "edOp_codmsos"
        Me.edOp_codmsos.NTSDbField = ""
        Me.edOp_codmsos.NTSFormat = "0"
        Me.edOp_codmsos.NTSForzaVisZoom = False
        Me.edOp_codmsos.NTSOldValue = ""
        Me.edOp_codmsos.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codmsos.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codmsos.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codmsos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codmsos.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codmsos.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codmsos.Properties.AutoHeight = False
        Me.edOp_codmsos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOp_codmsos.Properties.MaxLength = 65536
        Me.edOp_codmsos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codmsos.Size = New System.Drawing.Size(57, 20)
        Me.edOp_codmsos.TabIndex = 113
        '
        'lbOp_codmsos
        '
        Me.lbOp_codmsos.AutoSize = True
        Me.lbOp_codmsos.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codmsos.Location = New System.Drawing.Point(5, 8)
        Me.lbOp_codmsos.Name = "lbOp_codmsos"
        Me.lbOp_codmsos.NTSDbField = ""
        Me.lbOp_codmsos.Size = New System.Drawing.Size(112, 13)
        Me.lbOp_codmsos.TabIndex = 111
        Me.lbOp_codmsos.Text = "Chiusura/sospensione"
        Me.lbOp_codmsos.Tooltip = ""
        Me.lbOp_codmsos.UseMnemonic = False
        '
        'fmFrame1
        '
        Me.fmFrame1.AllowDrop = True
        Me.fmFrame1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame1.Appearance.Options.UseBackColor = True
        Me.fmFrame1.Controls.Add(Me.cmdZoomOpopinc)
        Me.fmFrame1.Controls.Add(Me.lbXx_opinc)
        Me.fmFrame1.Controls.Add(Me.ckOp_assegnato)
        Me.fmFrame1.Controls.Add(Me.edOp_opinc)
        Me.fmFrame1.Controls.Add(Me.lbXx_opresp)
        Me.fmFrame1.Controls.Add(Me.edOp_opresp)
        Me.fmFrame1.Controls.Add(Me.lbOp_opresp)
        Me.fmFrame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame1.Location = New System.Drawing.Point(12, 6)
    End Sub

End Class
