Partial Class FRMCSGCHI
    Inherits FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponentPart3()
        Me.grNnricambi.MainView = Me.grvNnricambi
        Me.grNnricambi.Name = "grNnricambi"
        Me.grNnricambi.Size = New System.Drawing.Size(771, 120)
        Me.grNnricambi.TabIndex = 115
        Me.grNnricambi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvNnricambi})
        '
        'grvNnricambi
        '
        Me.grvNnricambi.ActiveFilterEnabled = False
        Me.grvNnricambi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ri_codrica, Me.ri_codlead, Me.ri_codchia, Me.xx_seleziona, Me.ri_codart, Me.ri_descr, Me.ri_desint, Me.ri_note, Me.ri_unmis, Me.ri_quant, Me.ri_prezzo, Me.ri_valore, Me.ri_tipoadde, Me.ri_fatturato, Me.ri_scamat, Me.ri_genimp, Me.ri_unmisfa, Me.ri_quantfa, Me.ri_prezzofa, Me.ri_valorefa, Me.ri_codiva, Me.xx_codiva, Me.ri_controp, Me.xx_controp, Me.ri_causale, Me.xx_causale, Me.ri_codmaga, Me.xx_codmaga, Me.ri_conferm, Me.ri_matric, Me.ri_contoca, Me.xx_contoca, Me.ri_codcena, Me.xx_codcena, Me.ri_commeca, Me.xx_commeca, Me.ri_codcfam, Me.xx_codcfam, Me.xx_motipork, Me.ri_moanno, Me.ri_moserie, Me.ri_monumord, Me.ri_moriga, Me.xx_mmtipork, Me.ri_mmanno, Me.ri_mmserie, Me.ri_mmnumdoc, Me.ri_mmriga, Me.ri_codattp, Me.ri_opnome, Me.ri_libstr1, Me.ri_libint1, Me.ri_codattc, Me.ri_scont1, Me.ri_scont2, Me.ri_scont3, Me.ri_scont4, Me.ri_scont5, Me.ri_scont6, Me.ri_scontfa1, Me.ri_scontfa2, Me.ri_scontfa3, Me.ri_scontfa4, Me.ri_scontfa5, Me.ri_scontfa6, Me.ri_contropco, Me.xx_contropco, Me.ri_mmtiporkf, Me.xx_mmtiporkf, Me.ri_mmannof, Me.ri_mmserief, Me.ri_mmnumdocf, Me.ri_mmrigaf})
        Me.grvNnricambi.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvNnricambi.Enabled = True
        Me.grvNnricambi.GridControl = Me.grNnricambi
        Me.grvNnricambi.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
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
        Me.ri_codrica.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.xx_seleziona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_unmis.Caption = "U.M."
        Me.ri_unmis.Enabled = False
        Me.ri_unmis.FieldName = "ri_unmis"
        Me.ri_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_unmis.Name = "ri_unmis"
        Me.ri_unmis.NTSRepositoryComboBox = Nothing
        Me.ri_unmis.NTSRepositoryItemCheck = Nothing
        Me.ri_unmis.NTSRepositoryItemMemo = Nothing
        Me.ri_unmis.NTSRepositoryItemText = Nothing
        Me.ri_unmis.OptionsColumn.AllowEdit = False
        Me.ri_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_unmis.OptionsColumn.ReadOnly = True
        Me.ri_unmis.OptionsFilter.AllowFilter = False
        Me.ri_unmis.Visible = True
        Me.ri_unmis.VisibleIndex = 5
        '
        'ri_quant
        '
        Me.ri_quant.AppearanceCell.Options.UseBackColor = True
        Me.ri_quant.AppearanceCell.Options.UseTextOptions = True
        Me.ri_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.ri_valore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_valore.Caption = "Valore"
        Me.ri_valore.Enabled = True
        Me.ri_valore.FieldName = "ri_valore"
        Me.ri_valore.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_valore.Name = "ri_valore"
        Me.ri_valore.NTSRepositoryComboBox = Nothing
        Me.ri_valore.NTSRepositoryItemCheck = Nothing
        Me.ri_valore.NTSRepositoryItemMemo = Nothing
        Me.ri_valore.NTSRepositoryItemText = Nothing
        Me.ri_valore.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_valore.OptionsFilter.AllowFilter = False
        Me.ri_valore.Visible = True
        Me.ri_valore.VisibleIndex = 8
        '
        'ri_tipoadde
        '
        Me.ri_tipoadde.AppearanceCell.Options.UseBackColor = True
        Me.ri_tipoadde.AppearanceCell.Options.UseTextOptions = True
        Me.ri_tipoadde.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_tipoadde.Caption = "Tipo addebito riga"
        Me.ri_tipoadde.Enabled = True
        Me.ri_tipoadde.FieldName = "ri_tipoadde"
        Me.ri_tipoadde.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_tipoadde.Name = "ri_tipoadde"
        Me.ri_tipoadde.NTSRepositoryComboBox = Nothing
        Me.ri_tipoadde.NTSRepositoryItemCheck = Nothing
        Me.ri_tipoadde.NTSRepositoryItemMemo = Nothing
        Me.ri_tipoadde.NTSRepositoryItemText = Nothing
        Me.ri_tipoadde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_tipoadde.OptionsFilter.AllowFilter = False
        Me.ri_tipoadde.Visible = True
        Me.ri_tipoadde.VisibleIndex = 9
        '
        'ri_fatturato
        '
        Me.ri_fatturato.AppearanceCell.Options.UseBackColor = True
        Me.ri_fatturato.AppearanceCell.Options.UseTextOptions = True
        Me.ri_fatturato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_fatturato.Caption = "Fatturato"
        Me.ri_fatturato.Enabled = True
        Me.ri_fatturato.FieldName = "ri_fatturato"
        Me.ri_fatturato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_fatturato.Name = "ri_fatturato"
        Me.ri_fatturato.NTSRepositoryComboBox = Nothing
        Me.ri_fatturato.NTSRepositoryItemCheck = Nothing
        Me.ri_fatturato.NTSRepositoryItemMemo = Nothing
        Me.ri_fatturato.NTSRepositoryItemText = Nothing
        Me.ri_fatturato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_fatturato.OptionsFilter.AllowFilter = False
        Me.ri_fatturato.Visible = True
        Me.ri_fatturato.VisibleIndex = 10
        '
        'ri_scamat
        '
        Me.ri_scamat.AppearanceCell.Options.UseBackColor = True
        Me.ri_scamat.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scamat.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scamat.Caption = "Scaricato"
        Me.ri_scamat.Enabled = True
        Me.ri_scamat.FieldName = "ri_scamat"
        Me.ri_scamat.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scamat.Name = "ri_scamat"
        Me.ri_scamat.NTSRepositoryComboBox = Nothing
        Me.ri_scamat.NTSRepositoryItemCheck = Nothing
        Me.ri_scamat.NTSRepositoryItemMemo = Nothing
        Me.ri_scamat.NTSRepositoryItemText = Nothing
        Me.ri_scamat.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scamat.OptionsFilter.AllowFilter = False
        Me.ri_scamat.Visible = True
        Me.ri_scamat.VisibleIndex = 11
        '
        'ri_genimp
        '
        Me.ri_genimp.AppearanceCell.Options.UseBackColor = True
        Me.ri_genimp.AppearanceCell.Options.UseTextOptions = True
        Me.ri_genimp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_genimp.Caption = "Impegnato"
        Me.ri_genimp.Enabled = True
        Me.ri_genimp.FieldName = "ri_genimp"
        Me.ri_genimp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_genimp.Name = "ri_genimp"
        Me.ri_genimp.NTSRepositoryComboBox = Nothing
        Me.ri_genimp.NTSRepositoryItemCheck = Nothing
        Me.ri_genimp.NTSRepositoryItemMemo = Nothing
        Me.ri_genimp.NTSRepositoryItemText = Nothing
        Me.ri_genimp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_genimp.OptionsFilter.AllowFilter = False
        Me.ri_genimp.Visible = True
        Me.ri_genimp.VisibleIndex = 12
        '
        'ri_unmisfa
        '
        Me.ri_unmisfa.AppearanceCell.Options.UseBackColor = True
        Me.ri_unmisfa.AppearanceCell.Options.UseTextOptions = True
        Me.ri_unmisfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_unmisfa.Caption = "U.M. da fatt."
        Me.ri_unmisfa.Enabled = False
        Me.ri_unmisfa.FieldName = "ri_unmisfa"
        Me.ri_unmisfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_unmisfa.Name = "ri_unmisfa"
        Me.ri_unmisfa.NTSRepositoryComboBox = Nothing
        Me.ri_unmisfa.NTSRepositoryItemCheck = Nothing
        Me.ri_unmisfa.NTSRepositoryItemMemo = Nothing
        Me.ri_unmisfa.NTSRepositoryItemText = Nothing
        Me.ri_unmisfa.OptionsColumn.AllowEdit = False
        Me.ri_unmisfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_unmisfa.OptionsColumn.ReadOnly = True
        Me.ri_unmisfa.OptionsFilter.AllowFilter = False
        Me.ri_unmisfa.Visible = True
        Me.ri_unmisfa.VisibleIndex = 13
        '
        'ri_quantfa
        '
        Me.ri_quantfa.AppearanceCell.Options.UseBackColor = True
        Me.ri_quantfa.AppearanceCell.Options.UseTextOptions = True
        Me.ri_quantfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_quantfa.Caption = "Qtà fatt."
        Me.ri_quantfa.Enabled = True
        Me.ri_quantfa.FieldName = "ri_quantfa"
        Me.ri_quantfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_quantfa.Name = "ri_quantfa"
        Me.ri_quantfa.NTSRepositoryComboBox = Nothing
        Me.ri_quantfa.NTSRepositoryItemCheck = Nothing
        Me.ri_quantfa.NTSRepositoryItemMemo = Nothing
        Me.ri_quantfa.NTSRepositoryItemText = Nothing
        Me.ri_quantfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_quantfa.OptionsFilter.AllowFilter = False
        Me.ri_quantfa.Visible = True
        Me.ri_quantfa.VisibleIndex = 14
        '
        'ri_prezzofa
        '
        Me.ri_prezzofa.AppearanceCell.Options.UseBackColor = True
        Me.ri_prezzofa.AppearanceCell.Options.UseTextOptions = True
        Me.ri_prezzofa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_prezzofa.Caption = "Prezzo fatt."
        Me.ri_prezzofa.Enabled = True
        Me.ri_prezzofa.FieldName = "ri_prezzofa"
        Me.ri_prezzofa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_prezzofa.Name = "ri_prezzofa"
        Me.ri_prezzofa.NTSRepositoryComboBox = Nothing
        Me.ri_prezzofa.NTSRepositoryItemCheck = Nothing
        Me.ri_prezzofa.NTSRepositoryItemMemo = Nothing
        Me.ri_prezzofa.NTSRepositoryItemText = Nothing
        Me.ri_prezzofa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_prezzofa.OptionsFilter.AllowFilter = False
        Me.ri_prezzofa.Visible = True
        Me.ri_prezzofa.VisibleIndex = 15
        '
        'ri_valorefa
        '
        Me.ri_valorefa.AppearanceCell.Options.UseBackColor = True
        Me.ri_valorefa.AppearanceCell.Options.UseTextOptions = True
        Me.ri_valorefa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_valorefa.Caption = "Valore fatt."
        Me.ri_valorefa.Enabled = True
        Me.ri_valorefa.FieldName = "ri_valorefa"
        Me.ri_valorefa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_valorefa.Name = "ri_valorefa"
        Me.ri_valorefa.NTSRepositoryComboBox = Nothing
        Me.ri_valorefa.NTSRepositoryItemCheck = Nothing
        Me.ri_valorefa.NTSRepositoryItemMemo = Nothing
        Me.ri_valorefa.NTSRepositoryItemText = Nothing
        Me.ri_valorefa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_valorefa.OptionsFilter.AllowFilter = False
        Me.ri_valorefa.Visible = True
        Me.ri_valorefa.VisibleIndex = 16
        '
        'ri_codiva
        '
        Me.ri_codiva.AppearanceCell.Options.UseBackColor = True
        Me.ri_codiva.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codiva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codiva.Caption = "Codice Iva"
        Me.ri_codiva.Enabled = True
        Me.ri_codiva.FieldName = "ri_codiva"
        Me.ri_codiva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codiva.Name = "ri_codiva"
        Me.ri_codiva.NTSRepositoryComboBox = Nothing
        Me.ri_codiva.NTSRepositoryItemCheck = Nothing
        Me.ri_codiva.NTSRepositoryItemMemo = Nothing
        Me.ri_codiva.NTSRepositoryItemText = Nothing
        Me.ri_codiva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codiva.OptionsFilter.AllowFilter = False
        Me.ri_codiva.Visible = True
        Me.ri_codiva.VisibleIndex = 17
        '
        'xx_codiva
        '
        Me.xx_codiva.AppearanceCell.Options.UseBackColor = True
        Me.xx_codiva.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codiva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codiva.Caption = "Descr. Iva"
        Me.xx_codiva.Enabled = False
        Me.xx_codiva.FieldName = "xx_codiva"
        Me.xx_codiva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codiva.Name = "xx_codiva"
        Me.xx_codiva.NTSRepositoryComboBox = Nothing
        Me.xx_codiva.NTSRepositoryItemCheck = Nothing
        Me.xx_codiva.NTSRepositoryItemMemo = Nothing
        Me.xx_codiva.NTSRepositoryItemText = Nothing
        Me.xx_codiva.OptionsColumn.AllowEdit = False
        Me.xx_codiva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codiva.OptionsColumn.ReadOnly = True
        Me.xx_codiva.OptionsFilter.AllowFilter = False
        Me.xx_codiva.Visible = True
        Me.xx_codiva.VisibleIndex = 18
        '
        'ri_controp
        '
        Me.ri_controp.AppearanceCell.Options.UseBackColor = True
        Me.ri_controp.AppearanceCell.Options.UseTextOptions = True
        Me.ri_controp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_controp.Caption = "Contropartita"
        Me.ri_controp.Enabled = True
        Me.ri_controp.FieldName = "ri_controp"
        Me.ri_controp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_controp.Name = "ri_controp"
        Me.ri_controp.NTSRepositoryComboBox = Nothing
        Me.ri_controp.NTSRepositoryItemCheck = Nothing
        Me.ri_controp.NTSRepositoryItemMemo = Nothing
        Me.ri_controp.NTSRepositoryItemText = Nothing
        Me.ri_controp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_controp.OptionsFilter.AllowFilter = False
        Me.ri_controp.Visible = True
        Me.ri_controp.VisibleIndex = 19
        '
        'xx_controp
        '
        Me.xx_controp.AppearanceCell.Options.UseBackColor = True
        Me.xx_controp.AppearanceCell.Options.UseTextOptions = True
        Me.xx_controp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_controp.Caption = "Descr. contropartita"
        Me.xx_controp.Enabled = False
        Me.xx_controp.FieldName = "xx_controp"
        Me.xx_controp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_controp.Name = "xx_controp"
        Me.xx_controp.NTSRepositoryComboBox = Nothing
        Me.xx_controp.NTSRepositoryItemCheck = Nothing
        Me.xx_controp.NTSRepositoryItemMemo = Nothing
        Me.xx_controp.NTSRepositoryItemText = Nothing
        Me.xx_controp.OptionsColumn.AllowEdit = False
        Me.xx_controp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_controp.OptionsColumn.ReadOnly = True
        Me.xx_controp.OptionsFilter.AllowFilter = False
        Me.xx_controp.Visible = True
        Me.xx_controp.VisibleIndex = 20
        '
        'ri_causale
        '
        Me.ri_causale.AppearanceCell.Options.UseBackColor = True
        Me.ri_causale.AppearanceCell.Options.UseTextOptions = True
        Me.ri_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_causale.Caption = "Causale"
        Me.ri_causale.Enabled = True
        Me.ri_causale.FieldName = "ri_causale"
        Me.ri_causale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_causale.Name = "ri_causale"
        Me.ri_causale.NTSRepositoryComboBox = Nothing
        Me.ri_causale.NTSRepositoryItemCheck = Nothing
        Me.ri_causale.NTSRepositoryItemMemo = Nothing
        Me.ri_causale.NTSRepositoryItemText = Nothing
        Me.ri_causale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_causale.OptionsFilter.AllowFilter = False
        Me.ri_causale.Visible = True
        Me.ri_causale.VisibleIndex = 21
        '
        'xx_causale
        '
        Me.xx_causale.AppearanceCell.Options.UseBackColor = True
        Me.xx_causale.AppearanceCell.Options.UseTextOptions = True
        Me.xx_causale.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_causale.Caption = "Descr. causale"
        Me.xx_causale.Enabled = False
        Me.xx_causale.FieldName = "xx_causale"
        Me.xx_causale.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_causale.Name = "xx_causale"
        Me.xx_causale.NTSRepositoryComboBox = Nothing
        Me.xx_causale.NTSRepositoryItemCheck = Nothing
        Me.xx_causale.NTSRepositoryItemMemo = Nothing
        Me.xx_causale.NTSRepositoryItemText = Nothing
        Me.xx_causale.OptionsColumn.AllowEdit = False
        Me.xx_causale.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_causale.OptionsColumn.ReadOnly = True
        Me.xx_causale.OptionsFilter.AllowFilter = False
        Me.xx_causale.Visible = True
        Me.xx_causale.VisibleIndex = 22
        '
        'ri_codmaga
        '
        Me.ri_codmaga.AppearanceCell.Options.UseBackColor = True
        Me.ri_codmaga.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codmaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codmaga.Caption = "Magazzino"
        Me.ri_codmaga.Enabled = True
        Me.ri_codmaga.FieldName = "ri_codmaga"
        Me.ri_codmaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codmaga.Name = "ri_codmaga"
        Me.ri_codmaga.NTSRepositoryComboBox = Nothing
        Me.ri_codmaga.NTSRepositoryItemCheck = Nothing
        Me.ri_codmaga.NTSRepositoryItemMemo = Nothing
        Me.ri_codmaga.NTSRepositoryItemText = Nothing
        Me.ri_codmaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codmaga.OptionsFilter.AllowFilter = False
        Me.ri_codmaga.Visible = True
        Me.ri_codmaga.VisibleIndex = 23
        '
        'xx_codmaga
        '
        Me.xx_codmaga.AppearanceCell.Options.UseBackColor = True
        Me.xx_codmaga.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codmaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codmaga.Caption = "Descr. magazzino"
        Me.xx_codmaga.Enabled = False
        Me.xx_codmaga.FieldName = "xx_codmaga"
        Me.xx_codmaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codmaga.Name = "xx_codmaga"
        Me.xx_codmaga.NTSRepositoryComboBox = Nothing
        Me.xx_codmaga.NTSRepositoryItemCheck = Nothing
        Me.xx_codmaga.NTSRepositoryItemMemo = Nothing
        Me.xx_codmaga.NTSRepositoryItemText = Nothing
        Me.xx_codmaga.OptionsColumn.AllowEdit = False
        Me.xx_codmaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codmaga.OptionsColumn.ReadOnly = True
        Me.xx_codmaga.OptionsFilter.AllowFilter = False
        Me.xx_codmaga.Visible = True
        Me.xx_codmaga.VisibleIndex = 24
        '
        'ri_conferm
        '
        Me.ri_conferm.AppearanceCell.Options.UseBackColor = True
        Me.ri_conferm.AppearanceCell.Options.UseTextOptions = True
        Me.ri_conferm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_conferm.Caption = "Offerta"
        Me.ri_conferm.Enabled = False
        Me.ri_conferm.FieldName = "ri_conferm"
        Me.ri_conferm.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_conferm.Name = "ri_conferm"
        Me.ri_conferm.NTSRepositoryComboBox = Nothing
        Me.ri_conferm.NTSRepositoryItemCheck = Nothing
        Me.ri_conferm.NTSRepositoryItemMemo = Nothing
        Me.ri_conferm.NTSRepositoryItemText = Nothing
        Me.ri_conferm.OptionsColumn.AllowEdit = False
        Me.ri_conferm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_conferm.OptionsColumn.ReadOnly = True
        Me.ri_conferm.OptionsFilter.AllowFilter = False
        Me.ri_conferm.Visible = True
        Me.ri_conferm.VisibleIndex = 25
        '
        'ri_matric
        '
        Me.ri_matric.AppearanceCell.Options.UseBackColor = True
        Me.ri_matric.AppearanceCell.Options.UseTextOptions = True
        Me.ri_matric.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_matric.Caption = "Matricola"
        Me.ri_matric.Enabled = True
        Me.ri_matric.FieldName = "ri_matric"
        Me.ri_matric.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_matric.Name = "ri_matric"
        Me.ri_matric.NTSRepositoryComboBox = Nothing
        Me.ri_matric.NTSRepositoryItemCheck = Nothing
        Me.ri_matric.NTSRepositoryItemMemo = Nothing
        Me.ri_matric.NTSRepositoryItemText = Nothing
        Me.ri_matric.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_matric.OptionsFilter.AllowFilter = False
        Me.ri_matric.Visible = True
        Me.ri_matric.VisibleIndex = 26
        '
        'ri_contoca
        '
        Me.ri_contoca.AppearanceCell.Options.UseBackColor = True
        Me.ri_contoca.AppearanceCell.Options.UseTextOptions = True
        Me.ri_contoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_contoca.Caption = "Conto CA"
        Me.ri_contoca.Enabled = True
        Me.ri_contoca.FieldName = "ri_contoca"
        Me.ri_contoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_contoca.Name = "ri_contoca"
        Me.ri_contoca.NTSRepositoryComboBox = Nothing
        Me.ri_contoca.NTSRepositoryItemCheck = Nothing
        Me.ri_contoca.NTSRepositoryItemMemo = Nothing
        Me.ri_contoca.NTSRepositoryItemText = Nothing
        Me.ri_contoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_contoca.OptionsFilter.AllowFilter = False
        '
        'xx_contoca
        '
        Me.xx_contoca.AppearanceCell.Options.UseBackColor = True
        Me.xx_contoca.AppearanceCell.Options.UseTextOptions = True
        Me.xx_contoca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_contoca.Caption = "Descr. conto CA"
        Me.xx_contoca.Enabled = False
        Me.xx_contoca.FieldName = "xx_contoca"
        Me.xx_contoca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_contoca.Name = "xx_contoca"
        Me.xx_contoca.NTSRepositoryComboBox = Nothing
        Me.xx_contoca.NTSRepositoryItemCheck = Nothing
        Me.xx_contoca.NTSRepositoryItemMemo = Nothing

    End Sub

End Class
