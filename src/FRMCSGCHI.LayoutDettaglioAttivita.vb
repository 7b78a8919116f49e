Imports SytaVan.CLN__STD
Imports SytaVan.CLNServer
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

    Private Sub InitializeComponentPart5()
        '
        'xx_contropco
        '
        xx_contropco.NTSRepositoryItemText = Nothing
        xx_contropco.OptionsColumn.AllowEdit = False
        xx_contropco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_contropco.OptionsColumn.ReadOnly = True
        xx_contropco.OptionsFilter.AllowFilter = False
        xx_contropco.Visible = True
        xx_contropco.VisibleIndex = 45
        '
        'ri_mmtiporkf
        '
        ri_mmtiporkf.AppearanceCell.Options.UseBackColor = True
        ri_mmtiporkf.AppearanceCell.Options.UseTextOptions = True
        ri_mmtiporkf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ri_mmtiporkf.Caption = "Fatt. tipo"
        ri_mmtiporkf.Enabled = False
        ri_mmtiporkf.FieldName = "ri_mmtiporkf"
        ri_mmtiporkf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ri_mmtiporkf.Name = "ri_mmtiporkf"
        ri_mmtiporkf.NTSRepositoryComboBox = Nothing
        ri_mmtiporkf.NTSRepositoryItemCheck = Nothing
        ri_mmtiporkf.NTSRepositoryItemMemo = Nothing
        ri_mmtiporkf.NTSRepositoryItemText = Nothing
        ri_mmtiporkf.OptionsColumn.AllowEdit = False
        ri_mmtiporkf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ri_mmtiporkf.OptionsColumn.ReadOnly = True
        ri_mmtiporkf.OptionsFilter.AllowFilter = False
        '
        'xx_mmtiporkf
        '
        xx_mmtiporkf.AppearanceCell.Options.UseBackColor = True
        xx_mmtiporkf.AppearanceCell.Options.UseTextOptions = True
        xx_mmtiporkf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_mmtiporkf.Caption = "Fatt. tipo"
        xx_mmtiporkf.Enabled = False
        xx_mmtiporkf.FieldName = "xx_mmtiporkf"
        xx_mmtiporkf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_mmtiporkf.Name = "xx_mmtiporkf"
        xx_mmtiporkf.NTSRepositoryComboBox = Nothing
        xx_mmtiporkf.NTSRepositoryItemCheck = Nothing
        xx_mmtiporkf.NTSRepositoryItemMemo = Nothing
        xx_mmtiporkf.NTSRepositoryItemText = Nothing
        xx_mmtiporkf.OptionsColumn.AllowEdit = False
        xx_mmtiporkf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_mmtiporkf.OptionsColumn.ReadOnly = True
        xx_mmtiporkf.OptionsFilter.AllowFilter = False
        xx_mmtiporkf.Visible = True
        xx_mmtiporkf.VisibleIndex = 46
        '
        'ri_mmannof
        '
        ri_mmannof.AppearanceCell.Options.UseBackColor = True
        ri_mmannof.AppearanceCell.Options.UseTextOptions = True
        ri_mmannof.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ri_mmannof.Caption = "Fatt. anno"
        ri_mmannof.Enabled = False
        ri_mmannof.FieldName = "ri_mmannof"
        ri_mmannof.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ri_mmannof.Name = "ri_mmannof"
        ri_mmannof.NTSRepositoryComboBox = Nothing
        ri_mmannof.NTSRepositoryItemCheck = Nothing
        ri_mmannof.NTSRepositoryItemMemo = Nothing
        ri_mmannof.NTSRepositoryItemText = Nothing
        ri_mmannof.OptionsColumn.AllowEdit = False
        ri_mmannof.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ri_mmannof.OptionsColumn.ReadOnly = True
        ri_mmannof.OptionsFilter.AllowFilter = False
        ri_mmannof.Visible = True
        ri_mmannof.VisibleIndex = 47
        '
        'ri_mmserief
        '
        ri_mmserief.AppearanceCell.Options.UseBackColor = True
        ri_mmserief.AppearanceCell.Options.UseTextOptions = True
        ri_mmserief.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ri_mmserief.Caption = "Fatt. serie"
        ri_mmserief.Enabled = False
        ri_mmserief.FieldName = "ri_mmserief"
        ri_mmserief.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ri_mmserief.Name = "ri_mmserief"
        ri_mmserief.NTSRepositoryComboBox = Nothing
        ri_mmserief.NTSRepositoryItemCheck = Nothing
        ri_mmserief.NTSRepositoryItemMemo = Nothing
        ri_mmserief.NTSRepositoryItemText = Nothing
        ri_mmserief.OptionsColumn.AllowEdit = False
        ri_mmserief.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ri_mmserief.OptionsColumn.ReadOnly = True
        ri_mmserief.OptionsFilter.AllowFilter = False
        ri_mmserief.Visible = True
        ri_mmserief.VisibleIndex = 48
        '
        'ri_mmnumdocf
        '
        ri_mmnumdocf.AppearanceCell.Options.UseBackColor = True
        ri_mmnumdocf.AppearanceCell.Options.UseTextOptions = True
        ri_mmnumdocf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ri_mmnumdocf.Caption = "Fatt. num."
        ri_mmnumdocf.Enabled = False
        ri_mmnumdocf.FieldName = "ri_mmnumdocf"
        ri_mmnumdocf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ri_mmnumdocf.Name = "ri_mmnumdocf"
        ri_mmnumdocf.NTSRepositoryComboBox = Nothing
        ri_mmnumdocf.NTSRepositoryItemCheck = Nothing
        ri_mmnumdocf.NTSRepositoryItemMemo = Nothing
        ri_mmnumdocf.NTSRepositoryItemText = Nothing
        ri_mmnumdocf.OptionsColumn.AllowEdit = False
        ri_mmnumdocf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ri_mmnumdocf.OptionsColumn.ReadOnly = True
        ri_mmnumdocf.OptionsFilter.AllowFilter = False
        ri_mmnumdocf.Visible = True
        ri_mmnumdocf.VisibleIndex = 49
        '
        'ri_mmrigaf
        '
        ri_mmrigaf.AppearanceCell.Options.UseBackColor = True
        ri_mmrigaf.AppearanceCell.Options.UseTextOptions = True
        ri_mmrigaf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ri_mmrigaf.Caption = "Fatt. riga"
        ri_mmrigaf.Enabled = False
        ri_mmrigaf.FieldName = "ri_mmrigaf"
        ri_mmrigaf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        ri_mmrigaf.Name = "ri_mmrigaf"
        ri_mmrigaf.NTSRepositoryComboBox = Nothing
        ri_mmrigaf.NTSRepositoryItemCheck = Nothing
        ri_mmrigaf.NTSRepositoryItemMemo = Nothing
        ri_mmrigaf.NTSRepositoryItemText = Nothing
        ri_mmrigaf.OptionsColumn.AllowEdit = False
        ri_mmrigaf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        ri_mmrigaf.OptionsColumn.ReadOnly = True
        ri_mmrigaf.OptionsFilter.AllowFilter = False
        ri_mmrigaf.Visible = True
        ri_mmrigaf.VisibleIndex = 50
        '
        'pnTabPag4Top
        '
        pnTabPag4Top.AllowDrop = True
        pnTabPag4Top.Appearance.BackColor = System.Drawing.Color.Transparent
        pnTabPag4Top.Appearance.Options.UseBackColor = True
        pnTabPag4Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnTabPag4Top.Controls.Add(lbRicambi)
        pnTabPag4Top.Controls.Add(lbXx_ordin)
        pnTabPag4Top.Controls.Add(lbOrdin)
        pnTabPag4Top.Controls.Add(lbEsist)
        pnTabPag4Top.Controls.Add(lbXx_dispon)
        pnTabPag4Top.Controls.Add(lbXx_esist)
        pnTabPag4Top.Controls.Add(lbDispon)
        pnTabPag4Top.Cursor = System.Windows.Forms.Cursors.Default
        pnTabPag4Top.Dock = System.Windows.Forms.DockStyle.Top
        pnTabPag4Top.Location = New System.Drawing.Point(0, 0)
        pnTabPag4Top.Name = "pnTabPag4Top"
        pnTabPag4Top.NTSActiveTrasparency = True
        pnTabPag4Top.Size = New System.Drawing.Size(771, 27)
        pnTabPag4Top.TabIndex = 2
        pnTabPag4Top.Text = "NtsPanel1"
        '
        'lbRicambi
        '
        lbRicambi.AutoSize = True
        lbRicambi.BackColor = System.Drawing.Color.Transparent
        lbRicambi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRicambi.ForeColor = System.Drawing.Color.Blue
        lbRicambi.Location = New System.Drawing.Point(14, 6)
        lbRicambi.Name = "lbRicambi"
        lbRicambi.NTSDbField = ""
        lbRicambi.Size = New System.Drawing.Size(64, 16)
        lbRicambi.TabIndex = 121
        lbRicambi.Text = "RICAMBI"
        lbRicambi.Tooltip = ""
        lbRicambi.UseMnemonic = False
        '
        'lbXx_ordin
        '
        lbXx_ordin.BackColor = System.Drawing.Color.Transparent
        lbXx_ordin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbXx_ordin.Location = New System.Drawing.Point(670, 6)
        lbXx_ordin.Name = "lbXx_ordin"
        lbXx_ordin.NTSDbField = ""
        lbXx_ordin.Size = New System.Drawing.Size(100, 20)
        lbXx_ordin.TabIndex = 120
        lbXx_ordin.TextAlign = System.Drawing.ContentAlignment.TopRight
        lbXx_ordin.Tooltip = ""
        lbXx_ordin.UseMnemonic = False
        '
        'lbOrdin
        '
        lbOrdin.AutoSize = True
        lbOrdin.BackColor = System.Drawing.Color.Transparent
        lbOrdin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbOrdin.ForeColor = System.Drawing.Color.Black
        lbOrdin.Location = New System.Drawing.Point(598, 8)
        lbOrdin.Name = "lbOrdin"
        lbOrdin.NTSDbField = ""
        lbOrdin.Size = New System.Drawing.Size(66, 13)
        lbOrdin.TabIndex = 119
        lbOrdin.Text = "ORDINATO"
        lbOrdin.Tooltip = ""
        lbOrdin.UseMnemonic = False
        '
        'lbEsist
        '
        lbEsist.AutoSize = True
        lbEsist.BackColor = System.Drawing.Color.Transparent
        lbEsist.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbEsist.ForeColor = System.Drawing.Color.Black
        lbEsist.Location = New System.Drawing.Point(145, 8)
        lbEsist.Name = "lbEsist"
        lbEsist.NTSDbField = ""
        lbEsist.Size = New System.Drawing.Size(67, 13)
        lbEsist.TabIndex = 44
        lbEsist.Text = "ESISTENZA"
        lbEsist.Tooltip = ""
        lbEsist.UseMnemonic = False
        '
        'lbXx_dispon
        '
        lbXx_dispon.BackColor = System.Drawing.Color.Transparent
        lbXx_dispon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbXx_dispon.Location = New System.Drawing.Point(466, 6)
        lbXx_dispon.Name = "lbXx_dispon"
        lbXx_dispon.NTSDbField = ""
        lbXx_dispon.Size = New System.Drawing.Size(100, 20)
        lbXx_dispon.TabIndex = 118
        lbXx_dispon.TextAlign = System.Drawing.ContentAlignment.TopRight
        lbXx_dispon.Tooltip = ""
        lbXx_dispon.UseMnemonic = False
        '
        'lbXx_esist
        '
        lbXx_esist.BackColor = System.Drawing.Color.Transparent
        lbXx_esist.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbXx_esist.Location = New System.Drawing.Point(218, 6)
        lbXx_esist.Name = "lbXx_esist"
        lbXx_esist.NTSDbField = ""
        lbXx_esist.Size = New System.Drawing.Size(100, 20)
        lbXx_esist.TabIndex = 116
        lbXx_esist.TextAlign = System.Drawing.ContentAlignment.TopRight
        lbXx_esist.Tooltip = ""
        lbXx_esist.UseMnemonic = False
        '
        'lbDispon
        '
        lbDispon.AutoSize = True
        lbDispon.BackColor = System.Drawing.Color.Transparent
        lbDispon.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lbDispon.ForeColor = System.Drawing.Color.Black
        lbDispon.Location = New System.Drawing.Point(327, 8)
        lbDispon.Name = "lbDispon"
        lbDispon.NTSDbField = ""
        lbDispon.Size = New System.Drawing.Size(133, 13)
        lbDispon.TabIndex = 117
        lbDispon.Text = "DISPONIBILITA' NETTA"
        lbDispon.Tooltip = ""
        lbDispon.UseMnemonic = False
        '
        'pnTabPag2Bottom
        '
        pnTabPag2Bottom.AllowDrop = True
        pnTabPag2Bottom.Appearance.BackColor = System.Drawing.Color.Transparent
        pnTabPag2Bottom.Appearance.Options.UseBackColor = True
        pnTabPag2Bottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnTabPag2Bottom.Controls.Add(grAttivitd)
        pnTabPag2Bottom.Cursor = System.Windows.Forms.Cursors.Default
        pnTabPag2Bottom.Dock = System.Windows.Forms.DockStyle.Top
        pnTabPag2Bottom.Location = New System.Drawing.Point(0, 184)
        pnTabPag2Bottom.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        pnTabPag2Bottom.LookAndFeel.UseDefaultLookAndFeel = False
        pnTabPag2Bottom.Name = "pnTabPag2Bottom"
        pnTabPag2Bottom.NTSActiveTrasparency = True
        pnTabPag2Bottom.Size = New System.Drawing.Size(771, 118)
        pnTabPag2Bottom.TabIndex = 115
        pnTabPag2Bottom.Text = "NtsPanel1"
        '
        'grAttivitd
        '
        grAttivitd.Dock = System.Windows.Forms.DockStyle.Fill
        grAttivitd.EmbeddedNavigator.Name = ""
        grAttivitd.Location = New System.Drawing.Point(0, 0)
        grAttivitd.MainView = grvAttivitd
        grAttivitd.Name = "grAttivitd"
        grAttivitd.Size = New System.Drawing.Size(771, 118)
        grAttivitd.TabIndex = 115
        grAttivitd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grvAttivitd})
        '
        'grvAttivitd
        '
        grvAttivitd.ActiveFilterEnabled = False
        grvAttivitd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {apd_codattp, apd_riga, apd_tiporiga, apd_tipoadde, xx_quant, apd_prezzo, apd_valore, xx_quantfa, apd_prezzofa, apd_valorefa, apd_contoca, xx_apdcontoca, apd_codlavo, xx_apdcodlavo, apd_codart, xx_apdcodart, apd_quant, apd_quantfa, acd_tipoadde, xxx_quant, acd_prezzo, acd_valore, xxx_quantfa, acd_prezzofa, acd_valorefa})
        grvAttivitd.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        grvAttivitd.Enabled = True
        grvAttivitd.GridControl = grAttivitd
        grvAttivitd.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        grvAttivitd.MinRowHeight = 14
        grvAttivitd.Name = "grvAttivitd"
        grvAttivitd.NTSAllowDelete = True
        grvAttivitd.NTSAllowInsert = True
        grvAttivitd.NTSAllowUpdate = True
        grvAttivitd.NTSMenuContext = Nothing
        grvAttivitd.OptionsCustomization.AllowRowSizing = True
        grvAttivitd.OptionsFilter.AllowFilterEditor = False
        grvAttivitd.OptionsNavigation.EnterMoveNextColumn = True
        grvAttivitd.OptionsNavigation.UseTabKey = False
        grvAttivitd.OptionsSelection.EnableAppearanceFocusedRow = False
        grvAttivitd.OptionsView.ColumnAutoWidth = False
        grvAttivitd.OptionsView.EnableAppearanceEvenRow = True
        grvAttivitd.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        grvAttivitd.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grvAttivitd.OptionsView.ShowGroupPanel = False
        grvAttivitd.RowHeight = 16
        '
        'apd_codattp
        '
        apd_codattp.AppearanceCell.Options.UseBackColor = True
        apd_codattp.AppearanceCell.Options.UseTextOptions = True
        apd_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_codattp.Enabled = False
        apd_codattp.FieldName = "apd_codattp"
        apd_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_codattp.Name = "apd_codattp"
        apd_codattp.NTSRepositoryComboBox = Nothing
        apd_codattp.NTSRepositoryItemCheck = Nothing
        apd_codattp.NTSRepositoryItemMemo = Nothing
        apd_codattp.NTSRepositoryItemText = Nothing
        apd_codattp.OptionsColumn.AllowEdit = False
        apd_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_codattp.OptionsColumn.ReadOnly = True
        apd_codattp.OptionsFilter.AllowFilter = False
        apd_codattp.Width = 49
        '
        'apd_riga
        '
        apd_riga.AppearanceCell.Options.UseBackColor = True
        apd_riga.AppearanceCell.Options.UseTextOptions = True
        apd_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_riga.Caption = "Riga"
        apd_riga.Enabled = False
        apd_riga.FieldName = "apd_riga"
        apd_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_riga.Name = "apd_riga"
        apd_riga.NTSRepositoryComboBox = Nothing
        apd_riga.NTSRepositoryItemCheck = Nothing
        apd_riga.NTSRepositoryItemMemo = Nothing
        apd_riga.NTSRepositoryItemText = Nothing
        apd_riga.OptionsColumn.AllowEdit = False
        apd_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_riga.OptionsColumn.ReadOnly = True
        apd_riga.OptionsFilter.AllowFilter = False
        apd_riga.Visible = True
        apd_riga.VisibleIndex = 0
        apd_riga.Width = 52
        '
        'apd_tiporiga
        '
        apd_tiporiga.AppearanceCell.Options.UseBackColor = True
        apd_tiporiga.AppearanceCell.Options.UseTextOptions = True
        apd_tiporiga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_tiporiga.Caption = "Tipo riga"
        apd_tiporiga.Enabled = False
        apd_tiporiga.FieldName = "apd_tiporiga"
        apd_tiporiga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_tiporiga.Name = "apd_tiporiga"
        apd_tiporiga.NTSRepositoryComboBox = Nothing
        apd_tiporiga.NTSRepositoryItemCheck = Nothing
        apd_tiporiga.NTSRepositoryItemMemo = Nothing
        apd_tiporiga.NTSRepositoryItemText = Nothing
        apd_tiporiga.OptionsColumn.AllowEdit = False
        apd_tiporiga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_tiporiga.OptionsColumn.ReadOnly = True
        apd_tiporiga.OptionsFilter.AllowFilter = False
        apd_tiporiga.Visible = True
        apd_tiporiga.VisibleIndex = 1
        apd_tiporiga.Width = 106
        '
        'apd_tipoadde
        '
        apd_tipoadde.AppearanceCell.Options.UseBackColor = True
        apd_tipoadde.AppearanceCell.Options.UseTextOptions = True
        apd_tipoadde.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_tipoadde.Caption = "Tipo addebito previsto"
        apd_tipoadde.Enabled = True
        apd_tipoadde.FieldName = "apd_tipoadde"
        apd_tipoadde.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_tipoadde.Name = "apd_tipoadde"
        apd_tipoadde.NTSRepositoryComboBox = Nothing
        apd_tipoadde.NTSRepositoryItemCheck = Nothing
        apd_tipoadde.NTSRepositoryItemMemo = Nothing
        apd_tipoadde.NTSRepositoryItemText = Nothing
        apd_tipoadde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_tipoadde.OptionsFilter.AllowFilter = False
        apd_tipoadde.Visible = True
        apd_tipoadde.VisibleIndex = 2
        apd_tipoadde.Width = 105
        '
        'xx_quant
        '
        xx_quant.AppearanceCell.Options.UseBackColor = True
        xx_quant.AppearanceCell.Options.UseTextOptions = True
        xx_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_quant.Caption = "Quantità prevista"
        xx_quant.Enabled = True
        xx_quant.FieldName = "xx_quant"
        xx_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_quant.Name = "xx_quant"
        xx_quant.NTSRepositoryComboBox = Nothing
        xx_quant.NTSRepositoryItemCheck = Nothing
        xx_quant.NTSRepositoryItemMemo = Nothing
        xx_quant.NTSRepositoryItemText = Nothing
        xx_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_quant.OptionsFilter.AllowFilter = False
        xx_quant.Visible = True
        xx_quant.VisibleIndex = 3
        xx_quant.Width = 78
        '
        'apd_prezzo
        '
        apd_prezzo.AppearanceCell.Options.UseBackColor = True
        apd_prezzo.AppearanceCell.Options.UseTextOptions = True
        apd_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_prezzo.Caption = "Costo un. previsto"
        apd_prezzo.Enabled = True
        apd_prezzo.FieldName = "apd_prezzo"
        apd_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_prezzo.Name = "apd_prezzo"
        apd_prezzo.NTSRepositoryComboBox = Nothing
        apd_prezzo.NTSRepositoryItemCheck = Nothing
        apd_prezzo.NTSRepositoryItemMemo = Nothing
        apd_prezzo.NTSRepositoryItemText = Nothing
        apd_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_prezzo.OptionsFilter.AllowFilter = False
        apd_prezzo.Visible = True
        apd_prezzo.VisibleIndex = 4
        '
        'apd_valore
        '
        apd_valore.AppearanceCell.Options.UseBackColor = True
        apd_valore.AppearanceCell.Options.UseTextOptions = True
        apd_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_valore.Caption = "Valore previsto"
        apd_valore.Enabled = True
        apd_valore.FieldName = "apd_valore"
        apd_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_valore.Name = "apd_valore"
        apd_valore.NTSRepositoryComboBox = Nothing
        apd_valore.NTSRepositoryItemCheck = Nothing
        apd_valore.NTSRepositoryItemMemo = Nothing
        apd_valore.NTSRepositoryItemText = Nothing
        apd_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_valore.OptionsFilter.AllowFilter = False
        apd_valore.Visible = True
        apd_valore.VisibleIndex = 5
        '
        'xx_quantfa
        '
        xx_quantfa.AppearanceCell.Options.UseBackColor = True
        xx_quantfa.AppearanceCell.Options.UseTextOptions = True
        xx_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_quantfa.Caption = "Qtà fatt. previsto"
        xx_quantfa.Enabled = True
        xx_quantfa.FieldName = "xx_quantfa"
        xx_quantfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_quantfa.Name = "xx_quantfa"
        xx_quantfa.NTSRepositoryComboBox = Nothing
        xx_quantfa.NTSRepositoryItemCheck = Nothing
        xx_quantfa.NTSRepositoryItemMemo = Nothing
        xx_quantfa.NTSRepositoryItemText = Nothing
        xx_quantfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_quantfa.OptionsFilter.AllowFilter = False
        xx_quantfa.Visible = True
        xx_quantfa.VisibleIndex = 6
        '
        'apd_prezzofa
        '
        apd_prezzofa.AppearanceCell.Options.UseBackColor = True
        apd_prezzofa.AppearanceCell.Options.UseTextOptions = True
        apd_prezzofa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_prezzofa.Caption = "Prezzo fatt. previsto"
        apd_prezzofa.Enabled = True
        apd_prezzofa.FieldName = "apd_prezzofa"
        apd_prezzofa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_prezzofa.Name = "apd_prezzofa"
        apd_prezzofa.NTSRepositoryComboBox = Nothing
        apd_prezzofa.NTSRepositoryItemCheck = Nothing
        apd_prezzofa.NTSRepositoryItemMemo = Nothing
        apd_prezzofa.NTSRepositoryItemText = Nothing
        apd_prezzofa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_prezzofa.OptionsFilter.AllowFilter = False
        apd_prezzofa.Visible = True
        apd_prezzofa.VisibleIndex = 7
        '
        'apd_valorefa
        '
        apd_valorefa.AppearanceCell.Options.UseBackColor = True
        apd_valorefa.AppearanceCell.Options.UseTextOptions = True
        apd_valorefa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_valorefa.Caption = "Valore fatt. previsto"
        apd_valorefa.Enabled = True
        apd_valorefa.FieldName = "apd_valorefa"
        apd_valorefa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_valorefa.Name = "apd_valorefa"
        apd_valorefa.NTSRepositoryComboBox = Nothing
        apd_valorefa.NTSRepositoryItemCheck = Nothing
        apd_valorefa.NTSRepositoryItemMemo = Nothing
        apd_valorefa.NTSRepositoryItemText = Nothing
        apd_valorefa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_valorefa.OptionsFilter.AllowFilter = False
        apd_valorefa.Visible = True
        apd_valorefa.VisibleIndex = 8
        '
        'apd_contoca
        '
        apd_contoca.AppearanceCell.Options.UseBackColor = True
        apd_contoca.AppearanceCell.Options.UseTextOptions = True
        apd_contoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_contoca.Caption = "Conto CA"
        apd_contoca.Enabled = True
        apd_contoca.FieldName = "apd_contoca"
        apd_contoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_contoca.Name = "apd_contoca"
        apd_contoca.NTSRepositoryComboBox = Nothing
        apd_contoca.NTSRepositoryItemCheck = Nothing
        apd_contoca.NTSRepositoryItemMemo = Nothing
        apd_contoca.NTSRepositoryItemText = Nothing
        apd_contoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_contoca.OptionsFilter.AllowFilter = False
        apd_contoca.Visible = True
        apd_contoca.VisibleIndex = 9
        '
        'xx_apdcontoca
        '
        xx_apdcontoca.AppearanceCell.Options.UseBackColor = True
        xx_apdcontoca.AppearanceCell.Options.UseTextOptions = True
        xx_apdcontoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_apdcontoca.Caption = "Descr. conto CA"
        xx_apdcontoca.Enabled = False
        xx_apdcontoca.FieldName = "xx_apdcontoca"
        xx_apdcontoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_apdcontoca.Name = "xx_apdcontoca"
        xx_apdcontoca.NTSRepositoryComboBox = Nothing
        xx_apdcontoca.NTSRepositoryItemCheck = Nothing
        xx_apdcontoca.NTSRepositoryItemMemo = Nothing
        xx_apdcontoca.NTSRepositoryItemText = Nothing
        xx_apdcontoca.OptionsColumn.AllowEdit = False
        xx_apdcontoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_apdcontoca.OptionsColumn.ReadOnly = True
        xx_apdcontoca.OptionsFilter.AllowFilter = False
        xx_apdcontoca.Visible = True
        xx_apdcontoca.VisibleIndex = 10
        '
        'apd_codlavo
        '
        apd_codlavo.AppearanceCell.Options.UseBackColor = True
        apd_codlavo.AppearanceCell.Options.UseTextOptions = True
        apd_codlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_codlavo.Caption = "Lavorazione"
        apd_codlavo.Enabled = True
        apd_codlavo.FieldName = "apd_codlavo"
        apd_codlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_codlavo.Name = "apd_codlavo"
        apd_codlavo.NTSRepositoryComboBox = Nothing
        apd_codlavo.NTSRepositoryItemCheck = Nothing
        apd_codlavo.NTSRepositoryItemMemo = Nothing
        apd_codlavo.NTSRepositoryItemText = Nothing
        apd_codlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_codlavo.OptionsFilter.AllowFilter = False
        apd_codlavo.Visible = True
        apd_codlavo.VisibleIndex = 11
        '
        'xx_apdcodlavo
        '
        xx_apdcodlavo.AppearanceCell.Options.UseBackColor = True
        xx_apdcodlavo.AppearanceCell.Options.UseTextOptions = True
        xx_apdcodlavo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_apdcodlavo.Caption = "Descr. lavorazione"
        xx_apdcodlavo.Enabled = False
        xx_apdcodlavo.FieldName = "xx_apdcodlavo"
        xx_apdcodlavo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_apdcodlavo.Name = "xx_apdcodlavo"
        xx_apdcodlavo.NTSRepositoryComboBox = Nothing
        xx_apdcodlavo.NTSRepositoryItemCheck = Nothing
        xx_apdcodlavo.NTSRepositoryItemMemo = Nothing
        xx_apdcodlavo.NTSRepositoryItemText = Nothing
        xx_apdcodlavo.OptionsColumn.AllowEdit = False
        xx_apdcodlavo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_apdcodlavo.OptionsColumn.ReadOnly = True
        xx_apdcodlavo.OptionsFilter.AllowFilter = False
        xx_apdcodlavo.Visible = True
        xx_apdcodlavo.VisibleIndex = 12
        '
        'apd_codart
        '
        apd_codart.AppearanceCell.Options.UseBackColor = True
        apd_codart.AppearanceCell.Options.UseTextOptions = True
        apd_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_codart.Caption = "Articolo"
        apd_codart.Enabled = True
        apd_codart.FieldName = "apd_codart"
        apd_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_codart.Name = "apd_codart"
        apd_codart.NTSRepositoryComboBox = Nothing
        apd_codart.NTSRepositoryItemCheck = Nothing
        apd_codart.NTSRepositoryItemMemo = Nothing
        apd_codart.NTSRepositoryItemText = Nothing
        apd_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_codart.OptionsFilter.AllowFilter = False
        '
        'xx_apdcodart
        '
        xx_apdcodart.AppearanceCell.Options.UseBackColor = True
        xx_apdcodart.AppearanceCell.Options.UseTextOptions = True
        xx_apdcodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        xx_apdcodart.Caption = "Descr. articolo"
        xx_apdcodart.Enabled = False
        xx_apdcodart.FieldName = "xx_apdcodart"
        xx_apdcodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        xx_apdcodart.Name = "xx_apdcodart"
        xx_apdcodart.NTSRepositoryComboBox = Nothing
        xx_apdcodart.NTSRepositoryItemCheck = Nothing
        xx_apdcodart.NTSRepositoryItemMemo = Nothing
        xx_apdcodart.NTSRepositoryItemText = Nothing
        xx_apdcodart.OptionsColumn.AllowEdit = False
        xx_apdcodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        xx_apdcodart.OptionsColumn.ReadOnly = True
        xx_apdcodart.OptionsFilter.AllowFilter = False
        '
        'apd_quant
        '
        apd_quant.AppearanceCell.Options.UseBackColor = True
        apd_quant.AppearanceCell.Options.UseTextOptions = True
        apd_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_quant.Enabled = False
        apd_quant.FieldName = "apd_quant"
        apd_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_quant.Name = "apd_quant"
        apd_quant.NTSRepositoryComboBox = Nothing
        apd_quant.NTSRepositoryItemCheck = Nothing
        apd_quant.NTSRepositoryItemMemo = Nothing
        apd_quant.NTSRepositoryItemText = Nothing
        apd_quant.OptionsColumn.AllowEdit = False
        apd_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_quant.OptionsColumn.ReadOnly = True
        apd_quant.OptionsFilter.AllowFilter = False
        '
        'apd_quantfa
        '
        apd_quantfa.AppearanceCell.Options.UseBackColor = True
        apd_quantfa.AppearanceCell.Options.UseTextOptions = True
        apd_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        apd_quantfa.Enabled = False
        apd_quantfa.FieldName = "apd_quantfa"
        apd_quantfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        apd_quantfa.Name = "apd_quantfa"
        apd_quantfa.NTSRepositoryComboBox = Nothing
        apd_quantfa.NTSRepositoryItemCheck = Nothing
        apd_quantfa.NTSRepositoryItemMemo = Nothing
        apd_quantfa.NTSRepositoryItemText = Nothing
        apd_quantfa.OptionsColumn.AllowEdit = False
        apd_quantfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        apd_quantfa.OptionsColumn.ReadOnly = True
        apd_quantfa.OptionsFilter.AllowFilter = False
        '
        'acd_tipoadde
        '
        acd_tipoadde.AppearanceCell.Options.UseBackColor = True
        acd_tipoadde.AppearanceCell.Options.UseTextOptions = True
        acd_tipoadde.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        acd_tipoadde.Caption = "Tipo addebito Eseguita"
        acd_tipoadde.Enabled = True
        acd_tipoadde.FieldName = "acd_tipoadde"
        acd_tipoadde.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        acd_tipoadde.Name = "acd_tipoadde"
        acd_tipoadde.NTSRepositoryComboBox = Nothing
        acd_tipoadde.NTSRepositoryItemCheck = Nothing
        acd_tipoadde.NTSRepositoryItemMemo = Nothing
        acd_tipoadde.NTSRepositoryItemText = Nothing
        acd_tipoadde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    End Sub

#End Region

End Class
