Partial Class FRMCSGCH2
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCH2))
        '
        'acd_valore
        '
        Me.acd_valore.AppearanceCell.Options.UseTextOptions = True
        Me.acd_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_valore.Caption = "Valore"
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
        Me.acd_valore.VisibleIndex = 5
        '
        'xxx_quantfa
        '
        Me.xxx_quantfa.AppearanceCell.Options.UseBackColor = True
        Me.xxx_quantfa.AppearanceCell.Options.UseTextOptions = True
        Me.xxx_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xxx_quantfa.Caption = "Qtà fatt."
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
        Me.xxx_quantfa.VisibleIndex = 6
        '
        'acd_prezzofa
        '
        Me.acd_prezzofa.AppearanceCell.Options.UseBackColor = True
        Me.acd_prezzofa.AppearanceCell.Options.UseTextOptions = True
        Me.acd_prezzofa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_prezzofa.Caption = "Prezzo fatt."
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
        Me.acd_prezzofa.VisibleIndex = 7
        '
        'acd_valorefa
        '
        Me.acd_valorefa.AppearanceCell.Options.UseBackColor = True
        Me.acd_valorefa.AppearanceCell.Options.UseTextOptions = True
        Me.acd_valorefa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_valorefa.Caption = "Valore fatt."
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
        Me.acd_valorefa.VisibleIndex = 8
        '
        'apd_contoca
        '
        Me.apd_contoca.AppearanceCell.Options.UseBackColor = True
        Me.apd_contoca.AppearanceCell.Options.UseTextOptions = True
        Me.apd_contoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.apd_contoca.Caption = "Conto CA"
        Me.apd_contoca.Enabled = True
        Me.apd_contoca.FieldName = "apd_contoca"
        Me.apd_contoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.apd_contoca.Name = "apd_contoca"
        Me.apd_contoca.NTSRepositoryComboBox = Nothing
        Me.apd_contoca.NTSRepositoryItemCheck = Nothing
        Me.apd_contoca.NTSRepositoryItemMemo = Nothing
        Me.apd_contoca.NTSRepositoryItemText = Nothing
        Me.apd_contoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.apd_contoca.OptionsFilter.AllowFilter = False
        Me.apd_contoca.Visible = True
        Me.apd_contoca.VisibleIndex = 9
        '
        'xx_apdcontoca
        '
        Me.xx_apdcontoca.AppearanceCell.Options.UseBackColor = True
        Me.xx_apdcontoca.AppearanceCell.Options.UseTextOptions = True
        Me.xx_apdcontoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_apdcontoca.Caption = "Descr. conto CA"
        Me.xx_apdcontoca.Enabled = False
        Me.xx_apdcontoca.FieldName = "xx_apdcontoca"
        Me.xx_apdcontoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_apdcontoca.Name = "xx_apdcontoca"
        Me.xx_apdcontoca.NTSRepositoryComboBox = Nothing
        Me.xx_apdcontoca.NTSRepositoryItemCheck = Nothing
        Me.xx_apdcontoca.NTSRepositoryItemMemo = Nothing
        Me.xx_apdcontoca.NTSRepositoryItemText = Nothing
        Me.xx_apdcontoca.OptionsColumn.AllowEdit = False
        Me.xx_apdcontoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_apdcontoca.OptionsColumn.ReadOnly = True
        Me.xx_apdcontoca.OptionsFilter.AllowFilter = False
        Me.xx_apdcontoca.Visible = True
        Me.xx_apdcontoca.VisibleIndex = 10
        '
        'apd_codlavo
        '
        Me.apd_codlavo.AppearanceCell.Options.UseBackColor = True
        Me.apd_codlavo.AppearanceCell.Options.UseTextOptions = True
        Me.apd_codlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.apd_codlavo.Caption = "Lavorazione"
        Me.apd_codlavo.Enabled = True
        Me.apd_codlavo.FieldName = "apd_codlavo"
        Me.apd_codlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.apd_codlavo.Name = "apd_codlavo"
        Me.apd_codlavo.NTSRepositoryComboBox = Nothing
        Me.apd_codlavo.NTSRepositoryItemCheck = Nothing
        Me.apd_codlavo.NTSRepositoryItemMemo = Nothing
        Me.apd_codlavo.NTSRepositoryItemText = Nothing
        Me.apd_codlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.apd_codlavo.OptionsFilter.AllowFilter = False
        Me.apd_codlavo.Visible = True
        Me.apd_codlavo.VisibleIndex = 11
        '
        'xx_apdcodlavo
        '
        Me.xx_apdcodlavo.AppearanceCell.Options.UseBackColor = True
        Me.xx_apdcodlavo.AppearanceCell.Options.UseTextOptions = True
        Me.xx_apdcodlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_apdcodlavo.Caption = "Descr. lavorazione"
        Me.xx_apdcodlavo.Enabled = False
        Me.xx_apdcodlavo.FieldName = "xx_apdcodlavo"
        Me.xx_apdcodlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_apdcodlavo.Name = "xx_apdcodlavo"
        Me.xx_apdcodlavo.NTSRepositoryComboBox = Nothing
        Me.xx_apdcodlavo.NTSRepositoryItemCheck = Nothing
        Me.xx_apdcodlavo.NTSRepositoryItemMemo = Nothing
        Me.xx_apdcodlavo.NTSRepositoryItemText = Nothing
        Me.xx_apdcodlavo.OptionsColumn.AllowEdit = False
        Me.xx_apdcodlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_apdcodlavo.OptionsColumn.ReadOnly = True
        Me.xx_apdcodlavo.OptionsFilter.AllowFilter = False
        Me.xx_apdcodlavo.Visible = True
        Me.xx_apdcodlavo.VisibleIndex = 12
        '
        'apd_codart
        '
        Me.apd_codart.AppearanceCell.Options.UseBackColor = True
        Me.apd_codart.AppearanceCell.Options.UseTextOptions = True
        Me.apd_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.apd_codart.Caption = "Articolo"
        Me.apd_codart.Enabled = True
        Me.apd_codart.FieldName = "apd_codart"
        Me.apd_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.apd_codart.Name = "apd_codart"
        Me.apd_codart.NTSRepositoryComboBox = Nothing
        Me.apd_codart.NTSRepositoryItemCheck = Nothing
        Me.apd_codart.NTSRepositoryItemMemo = Nothing
        Me.apd_codart.NTSRepositoryItemText = Nothing
        Me.apd_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.apd_codart.OptionsFilter.AllowFilter = False
        '
        'xx_apdcodart
        '
        Me.xx_apdcodart.AppearanceCell.Options.UseBackColor = True
        Me.xx_apdcodart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_apdcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_apdcodart.Caption = "Descr. articolo"
        Me.xx_apdcodart.Enabled = False
        Me.xx_apdcodart.FieldName = "xx_apdcodart"
        Me.xx_apdcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_apdcodart.Name = "xx_apdcodart"
        Me.xx_apdcodart.NTSRepositoryComboBox = Nothing
        Me.xx_apdcodart.NTSRepositoryItemCheck = Nothing
        Me.xx_apdcodart.NTSRepositoryItemMemo = Nothing
        Me.xx_apdcodart.NTSRepositoryItemText = Nothing
        Me.xx_apdcodart.OptionsColumn.AllowEdit = False
        Me.xx_apdcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_apdcodart.OptionsColumn.ReadOnly = True
        Me.xx_apdcodart.OptionsFilter.AllowFilter = False
        '
        'acd_paprogr
        '
        Me.acd_paprogr.AppearanceCell.Options.UseBackColor = True
        Me.acd_paprogr.AppearanceCell.Options.UseTextOptions = True
        Me.acd_paprogr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_paprogr.Caption = "acd_paprogr"
        Me.acd_paprogr.Enabled = False
        Me.acd_paprogr.FieldName = "acd_paprogr"
        Me.acd_paprogr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.acd_paprogr.Name = "acd_paprogr"
        Me.acd_paprogr.NTSRepositoryComboBox = Nothing
        Me.acd_paprogr.NTSRepositoryItemCheck = Nothing
        Me.acd_paprogr.NTSRepositoryItemMemo = Nothing
        Me.acd_paprogr.NTSRepositoryItemText = Nothing
        Me.acd_paprogr.OptionsColumn.AllowEdit = False
        Me.acd_paprogr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.acd_paprogr.OptionsColumn.ReadOnly = True
        Me.acd_paprogr.OptionsFilter.AllowFilter = False
        '
        'acd_quant
        '
        Me.acd_quant.AppearanceCell.Options.UseBackColor = True
        Me.acd_quant.AppearanceCell.Options.UseTextOptions = True
        Me.acd_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_quant.Enabled = False
        Me.acd_quant.FieldName = "acd_quant"
        Me.acd_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.acd_quant.Name = "acd_quant"
        Me.acd_quant.NTSRepositoryComboBox = Nothing
        Me.acd_quant.NTSRepositoryItemCheck = Nothing
        Me.acd_quant.NTSRepositoryItemMemo = Nothing
        Me.acd_quant.NTSRepositoryItemText = Nothing
        Me.acd_quant.OptionsColumn.AllowEdit = False
        Me.acd_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.acd_quant.OptionsColumn.ReadOnly = True
        Me.acd_quant.OptionsFilter.AllowFilter = False
        '
        'acd_quantfa
        '
        Me.acd_quantfa.AppearanceCell.Options.UseBackColor = True
        Me.acd_quantfa.AppearanceCell.Options.UseTextOptions = True
        Me.acd_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acd_quantfa.Enabled = False
        Me.acd_quantfa.FieldName = "acd_quantfa"
        Me.acd_quantfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.acd_quantfa.Name = "acd_quantfa"
        Me.acd_quantfa.NTSRepositoryComboBox = Nothing
        Me.acd_quantfa.NTSRepositoryItemCheck = Nothing
        Me.acd_quantfa.NTSRepositoryItemMemo = Nothing
        Me.acd_quantfa.NTSRepositoryItemText = Nothing
        Me.acd_quantfa.OptionsColumn.AllowEdit = False
        Me.acd_quantfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.acd_quantfa.OptionsColumn.ReadOnly = True
        Me.acd_quantfa.OptionsFilter.AllowFilter = False
        '
        'pnTab3Note
        '
        Me.pnTab3Note.AllowDrop = True
        Me.pnTab3Note.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab3Note.Appearance.Options.UseBackColor = True
        Me.pnTab3Note.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab3Note.Controls.Add(Me.edAttconscNote)
        Me.pnTab3Note.Controls.Add(Me.lbAttconscNote)
        Me.pnTab3Note.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab3Note.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTab3Note.Location = New System.Drawing.Point(0, 0)
        Me.pnTab3Note.Name = "pnTab3Note"
        Me.pnTab3Note.NTSActiveTrasparency = True
        Me.pnTab3Note.Size = New System.Drawing.Size(551, 48)
        Me.pnTab3Note.TabIndex = 149
        '
        'edAttconscNote
        '
        Me.edAttconscNote.AllowDrop = True
        Me.edAttconscNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAttconscNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edAttconscNote.Location = New System.Drawing.Point(13, 0)
        Me.edAttconscNote.Name = "edAttconscNote"
        Me.edAttconscNote.NTSDbField = ""
        Me.edAttconscNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAttconscNote.Size = New System.Drawing.Size(538, 48)
        Me.edAttconscNote.TabIndex = 149
        '
        'lbAttconscNote
        '
        Me.lbAttconscNote.AutoSize = True
        Me.lbAttconscNote.BackColor = System.Drawing.Color.Transparent
        Me.lbAttconscNote.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbAttconscNote.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Bold)
        Me.lbAttconscNote.Location = New System.Drawing.Point(0, 0)
        Me.lbAttconscNote.Name = "lbAttconscNote"
        Me.lbAttconscNote.NTSDbField = ""
        Me.lbAttconscNote.Size = New System.Drawing.Size(13, 44)
        Me.lbAttconscNote.TabIndex = 148
        Me.lbAttconscNote.Text = "N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E"
        Me.lbAttconscNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbAttconscNote.Tooltip = ""
        Me.lbAttconscNote.UseMnemonic = False
        '
        'pnPulsantiTab3
        '
        Me.pnPulsantiTab3.AllowDrop = True
        Me.pnPulsantiTab3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsantiTab3.Appearance.Options.UseBackColor = True
        Me.pnPulsantiTab3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsantiTab3.Controls.Add(Me.cmdAnnullaAttivita)
        Me.pnPulsantiTab3.Controls.Add(Me.cmdRpristinaAttconsc)
        Me.pnPulsantiTab3.Controls.Add(Me.cmdRicambi)
        Me.pnPulsantiTab3.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsantiTab3.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsantiTab3.Location = New System.Drawing.Point(551, 0)
        Me.pnPulsantiTab3.Name = "pnPulsantiTab3"
        Me.pnPulsantiTab3.NTSActiveTrasparency = True
        Me.pnPulsantiTab3.Size = New System.Drawing.Size(180, 225)
        Me.pnPulsantiTab3.TabIndex = 134
        '
        'cmdAnnullaAttivita
        '
        Me.cmdAnnullaAttivita.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAnnullaAttivita.Appearance.Options.UseFont = True
        Me.cmdAnnullaAttivita.ImagePath = ""
        Me.cmdAnnullaAttivita.ImageText = ""
        Me.cmdAnnullaAttivita.Location = New System.Drawing.Point(2, 197)
        Me.cmdAnnullaAttivita.Name = "cmdAnnullaAttivita"
        Me.cmdAnnullaAttivita.NTSContextMenu = Nothing
        Me.cmdAnnullaAttivita.Size = New System.Drawing.Size(170, 28)
        Me.cmdAnnullaAttivita.TabIndex = 120
        Me.cmdAnnullaAttivita.Text = "ANNULLA TUTTO"
        '
        'cmdRpristinaAttconsc
        '
        Me.cmdRpristinaAttconsc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdRpristinaAttconsc.Appearance.Options.UseFont = True
        Me.cmdRpristinaAttconsc.ImagePath = ""
        Me.cmdRpristinaAttconsc.ImageText = ""
        Me.cmdRpristinaAttconsc.Location = New System.Drawing.Point(3, 28)
        Me.cmdRpristinaAttconsc.Name = "cmdRpristinaAttconsc"
        Me.cmdRpristinaAttconsc.NTSContextMenu = Nothing
        Me.cmdRpristinaAttconsc.Size = New System.Drawing.Size(170, 28)
        Me.cmdRpristinaAttconsc.TabIndex = 120
        Me.cmdRpristinaAttconsc.Text = "RIPRISTINA ATTIVITA'"
        '
        'cmdRicambi
        '
        Me.cmdRicambi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdRicambi.Appearance.Options.UseFont = True
        Me.cmdRicambi.Image = CType(resources.GetObject("cmdRicambi.Image"), System.Drawing.Image)
        Me.cmdRicambi.ImagePath = ""
        Me.cmdRicambi.ImageText = ""
        Me.cmdRicambi.Location = New System.Drawing.Point(3, 110)
        Me.cmdRicambi.Name = "cmdRicambi"
        Me.cmdRicambi.NTSContextMenu = Nothing
        Me.cmdRicambi.Size = New System.Drawing.Size(170, 28)
        Me.cmdRicambi.TabIndex = 119
        Me.cmdRicambi.Text = "(RICAMBI/Prosegui)"
        '
        'pnTab4
        '
        Me.pnTab4.AllowDrop = True
        Me.pnTab4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab4.Appearance.Options.UseBackColor = True
        Me.pnTab4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab4.Controls.Add(Me.pnTab4Top)
        Me.pnTab4.Controls.Add(Me.pnTastieraIPad4)
        Me.pnTab4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab4.Location = New System.Drawing.Point(0, 30)
        Me.pnTab4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab4.Name = "pnTab4"
        Me.pnTab4.NTSActiveTrasparency = True
        Me.pnTab4.Size = New System.Drawing.Size(731, 445)
        Me.pnTab4.TabIndex = 93
        Me.pnTab4.Text = "NtsPanel3"
        '
        'pnTab4Top
        '
        Me.pnTab4Top.AllowDrop = True
        Me.pnTab4Top.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab4Top.Appearance.Options.UseBackColor = True
        Me.pnTab4Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab4Top.Controls.Add(Me.grNnricambi)
        Me.pnTab4Top.Controls.Add(Me.pnTab3Esistenza)
        Me.pnTab4Top.Controls.Add(Me.pnPulsantiTab4)
        Me.pnTab4Top.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab4Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTab4Top.Location = New System.Drawing.Point(0, 0)
        Me.pnTab4Top.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab4Top.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab4Top.Name = "pnTab4Top"
        Me.pnTab4Top.NTSActiveTrasparency = True
        Me.pnTab4Top.Size = New System.Drawing.Size(731, 225)
        Me.pnTab4Top.TabIndex = 151
        '
        'grNnricambi
        '
        Me.grNnricambi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grNnricambi.EmbeddedNavigator.Name = ""
        Me.grNnricambi.Location = New System.Drawing.Point(0, 28)
        Me.grNnricambi.MainView = Me.grvNnricambi
        Me.grNnricambi.Name = "grNnricambi"
        Me.grNnricambi.Size = New System.Drawing.Size(551, 197)
        Me.grNnricambi.TabIndex = 154
        Me.grNnricambi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvNnricambi})
        '
        'grvNnricambi
        '
        Me.grvNnricambi.ActiveFilterEnabled = False
        Me.grvNnricambi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ri_codrica, Me.ri_codlead, Me.ri_codchia, Me.xx_seleziona, Me.ri_codart, Me.ri_descr, Me.ri_desint, Me.ri_note, Me.ri_unmis, Me.ri_quant, Me.ri_prezzo, Me.ri_valore, Me.ri_tipoadde, Me.ri_fatturato, Me.ri_scamat, Me.ri_genimp, Me.ri_unmisfa, Me.ri_quantfa, Me.ri_prezzofa, Me.ri_valorefa, Me.ri_codiva, Me.xx_codiva, Me.ri_controp, Me.xx_controp, Me.ri_causale, Me.xx_causale, Me.ri_codmaga, Me.xx_codmaga, Me.ri_conferm, Me.ri_matric, Me.ri_contoca, Me.xx_contoca, Me.ri_codcena, Me.xx_codcena, Me.ri_commeca, Me.xx_commeca, Me.ri_codcfam, Me.xx_codcfam, Me.xx_motipork, Me.ri_moanno, Me.ri_moserie, Me.ri_monumord, Me.ri_moriga, Me.xx_mmtipork, Me.ri_mmanno, Me.ri_mmserie, Me.ri_mmnumdoc, Me.ri_mmriga, Me.ri_codattp, Me.ri_opnome, Me.ri_libstr1, Me.ri_libint1, Me.ri_codattc, Me.ri_scont1, Me.ri_scont2, Me.ri_scont3, Me.ri_scont4, Me.ri_scont5, Me.ri_scont6, Me.ri_scontfa1, Me.ri_scontfa2, Me.ri_scontfa3, Me.ri_scontfa4, Me.ri_scontfa5, Me.ri_scontfa6, Me.ri_contropco, Me.xx_contropco, Me.ri_mmtiporkf, Me.xx_mmtiporkf, Me.ri_mmannof, Me.ri_mmserief, Me.ri_mmnumdocf, Me.ri_mmrigaf})
        Me.grvNnricambi.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvNnricambi.Enabled = True
        Me.grvNnricambi.GridControl = Me.grNnricambi
        Me.grvNnricambi.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvNnricambi.MinRowHeight = 14
        Me.grvNnricambi.Name = "grvNnricambi"
        Me.grvNnricambi.NTSAllowDelete = True
        Me.grvNnricambi.NTSAllowInsert = True
        Me.grvNnricambi.NTSAllowUpdate = True
        Me.grvNnricambi.NTSMenuContext = Nothing
        Me.grvNnricambi.OptionsCustomization.AllowRowSizing = True
        Me.grvNnricambi.OptionsFilter.AllowFilterEditor = False
        Me.grvNnricambi.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvNnricambi.OptionsNavigation.UseTabKey = False
        Me.grvNnricambi.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvNnricambi.OptionsView.ColumnAutoWidth = False
        Me.grvNnricambi.OptionsView.EnableAppearanceEvenRow = True
        Me.grvNnricambi.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvNnricambi.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvNnricambi.OptionsView.ShowGroupPanel = False
        Me.grvNnricambi.RowHeight = 16
        '
        'ri_codrica
        '
        Me.ri_codrica.AppearanceCell.Options.UseBackColor = True
        Me.ri_codrica.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codrica.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_codrica.Enabled = False
        Me.ri_codrica.FieldName = "ri_codrica"
        Me.ri_codrica.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codrica.Name = "ri_codrica"
        Me.ri_codrica.NTSRepositoryComboBox = Nothing
        Me.ri_codrica.NTSRepositoryItemCheck = Nothing
        Me.ri_codrica.NTSRepositoryItemMemo = Nothing
        Me.ri_codrica.NTSRepositoryItemText = Nothing
        Me.ri_codrica.OptionsColumn.AllowEdit = False
        Me.ri_codrica.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codrica.OptionsColumn.ReadOnly = True
        Me.ri_codrica.OptionsFilter.AllowFilter = False
        '
        'ri_codlead
        '
        Me.ri_codlead.AppearanceCell.Options.UseBackColor = True
        Me.ri_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_codlead.Enabled = False
        Me.ri_codlead.FieldName = "ri_codlead"
        Me.ri_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codlead.Name = "ri_codlead"
        Me.ri_codlead.NTSRepositoryComboBox = Nothing
        Me.ri_codlead.NTSRepositoryItemCheck = Nothing
        Me.ri_codlead.NTSRepositoryItemMemo = Nothing
        Me.ri_codlead.NTSRepositoryItemText = Nothing
        Me.ri_codlead.OptionsColumn.AllowEdit = False
        Me.ri_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codlead.OptionsColumn.ReadOnly = True
        Me.ri_codlead.OptionsFilter.AllowFilter = False
        '
        'ri_codchia
        '
        Me.ri_codchia.AppearanceCell.Options.UseBackColor = True
        Me.ri_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_codchia.Enabled = False
        Me.ri_codchia.FieldName = "ri_codchia"
        Me.ri_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codchia.Name = "ri_codchia"
        Me.ri_codchia.NTSRepositoryComboBox = Nothing
        Me.ri_codchia.NTSRepositoryItemCheck = Nothing
        Me.ri_codchia.NTSRepositoryItemMemo = Nothing
        Me.ri_codchia.NTSRepositoryItemText = Nothing
        Me.ri_codchia.OptionsColumn.AllowEdit = False
        Me.ri_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codchia.OptionsColumn.ReadOnly = True
        Me.ri_codchia.OptionsFilter.AllowFilter = False
        '
        'xx_seleziona
        '
        Me.xx_seleziona.AppearanceCell.Options.UseBackColor = True
        Me.xx_seleziona.AppearanceCell.Options.UseTextOptions = True
        Me.xx_seleziona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_seleziona.Caption = "Selezione"
        Me.xx_seleziona.Enabled = True
        Me.xx_seleziona.FieldName = "xx_seleziona"
        Me.xx_seleziona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_seleziona.Name = "xx_seleziona"
        Me.xx_seleziona.NTSRepositoryComboBox = Nothing
        Me.xx_seleziona.NTSRepositoryItemCheck = Nothing
        Me.xx_seleziona.NTSRepositoryItemMemo = Nothing
        Me.xx_seleziona.NTSRepositoryItemText = Nothing
        Me.xx_seleziona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_seleziona.OptionsFilter.AllowFilter = False
        Me.xx_seleziona.Visible = True
        Me.xx_seleziona.VisibleIndex = 0
        '
        'ri_codart
        '
        Me.ri_codart.AppearanceCell.Options.UseBackColor = True
        Me.ri_codart.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_codart.Caption = "Articolo"
        Me.ri_codart.Enabled = True
        Me.ri_codart.FieldName = "ri_codart"
        Me.ri_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codart.Name = "ri_codart"
        Me.ri_codart.NTSRepositoryComboBox = Nothing
        Me.ri_codart.NTSRepositoryItemCheck = Nothing
        Me.ri_codart.NTSRepositoryItemMemo = Nothing
        Me.ri_codart.NTSRepositoryItemText = Nothing
        Me.ri_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codart.OptionsFilter.AllowFilter = False
        Me.ri_codart.Visible = True
        Me.ri_codart.VisibleIndex = 1
        '
        'ri_descr
        '
        Me.ri_descr.AppearanceCell.Options.UseBackColor = True
        Me.ri_descr.AppearanceCell.Options.UseTextOptions = True
        Me.ri_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_descr.Caption = "Descr. articolo"
        Me.ri_descr.Enabled = True
        Me.ri_descr.FieldName = "ri_descr"
        Me.ri_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_descr.Name = "ri_descr"
        Me.ri_descr.NTSRepositoryComboBox = Nothing
        Me.ri_descr.NTSRepositoryItemCheck = Nothing
        Me.ri_descr.NTSRepositoryItemMemo = Nothing
        Me.ri_descr.NTSRepositoryItemText = Nothing
        Me.ri_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_descr.OptionsFilter.AllowFilter = False
        Me.ri_descr.Visible = True
        Me.ri_descr.VisibleIndex = 2
        '
        'ri_desint
        '
        Me.ri_desint.AppearanceCell.Options.UseBackColor = True
        Me.ri_desint.AppearanceCell.Options.UseTextOptions = True
        Me.ri_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_desint.Caption = "Descr. (2) articolo"
        Me.ri_desint.Enabled = True
        Me.ri_desint.FieldName = "ri_desint"
        Me.ri_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_desint.Name = "ri_desint"
        Me.ri_desint.NTSRepositoryComboBox = Nothing
        Me.ri_desint.NTSRepositoryItemCheck = Nothing
        Me.ri_desint.NTSRepositoryItemMemo = Nothing
        Me.ri_desint.NTSRepositoryItemText = Nothing
        Me.ri_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_desint.OptionsFilter.AllowFilter = False
        Me.ri_desint.Visible = True
        Me.ri_desint.VisibleIndex = 3
        '
        'ri_note
        '
        Me.ri_note.AppearanceCell.Options.UseBackColor = True
        Me.ri_note.AppearanceCell.Options.UseTextOptions = True
        Me.ri_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_note.Caption = "Note"
        Me.ri_note.Enabled = True
        Me.ri_note.FieldName = "ri_note"
        Me.ri_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_note.Name = "ri_note"
        Me.ri_note.NTSRepositoryComboBox = Nothing
        Me.ri_note.NTSRepositoryItemCheck = Nothing
        Me.ri_note.NTSRepositoryItemMemo = Nothing
        Me.ri_note.NTSRepositoryItemText = Nothing
        Me.ri_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_note.OptionsFilter.AllowFilter = False
        Me.ri_note.Visible = True
        Me.ri_note.VisibleIndex = 4
        '
        'ri_unmis
        '
        Me.ri_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ri_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ri_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_unmis.Caption = "U.M."
        Me.ri_unmis.Enabled = True
        Me.ri_unmis.FieldName = "ri_unmis"
        Me.ri_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_unmis.Name = "ri_unmis"
        Me.ri_unmis.NTSRepositoryComboBox = Nothing
        Me.ri_unmis.NTSRepositoryItemCheck = Nothing
        Me.ri_unmis.NTSRepositoryItemMemo = Nothing
        Me.ri_unmis.NTSRepositoryItemText = Nothing
        Me.ri_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_unmis.OptionsFilter.AllowFilter = False
        Me.ri_unmis.Visible = True
        Me.ri_unmis.VisibleIndex = 5
        '
        'ri_quant
        '
        Me.ri_quant.AppearanceCell.Options.UseBackColor = True
        Me.ri_quant.AppearanceCell.Options.UseTextOptions = True
        Me.ri_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_quant.Caption = "Quantità"
        Me.ri_quant.Enabled = True
        Me.ri_quant.FieldName = "ri_quant"
        Me.ri_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_quant.Name = "ri_quant"
        Me.ri_quant.NTSRepositoryComboBox = Nothing
        Me.ri_quant.NTSRepositoryItemCheck = Nothing
        Me.ri_quant.NTSRepositoryItemMemo = Nothing
        Me.ri_quant.NTSRepositoryItemText = Nothing
        Me.ri_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_quant.OptionsFilter.AllowFilter = False
        Me.ri_quant.Visible = True
        Me.ri_quant.VisibleIndex = 6
        '
        'ri_prezzo
        '
        Me.ri_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.ri_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.ri_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_prezzo.Caption = "Costo un."
        Me.ri_prezzo.Enabled = True
        Me.ri_prezzo.FieldName = "ri_prezzo"
        Me.ri_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_prezzo.Name = "ri_prezzo"
        Me.ri_prezzo.NTSRepositoryComboBox = Nothing
        Me.ri_prezzo.NTSRepositoryItemCheck = Nothing
        Me.ri_prezzo.NTSRepositoryItemMemo = Nothing
        Me.ri_prezzo.NTSRepositoryItemText = Nothing
        Me.ri_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_prezzo.OptionsFilter.AllowFilter = False
        Me.ri_prezzo.Visible = True
        Me.ri_prezzo.VisibleIndex = 7
        '
        'ri_valore
        '
        Me.ri_valore.AppearanceCell.Options.UseBackColor = True
        Me.ri_valore.AppearanceCell.Options.UseTextOptions = True
        Me.ri_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ri_valore.Caption = "Valore"
        Me.ri_valore.Enabled = True
        Me.ri_valore.FieldName = "ri_valore"
    End Sub

End Class
