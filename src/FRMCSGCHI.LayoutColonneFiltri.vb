#Region "Imports"

Imports DevExpress.XtraGrid.Columns

#End Region 'Imports

Partial Public Class FRMCSGCHI
	Inherits FRM__CHIL

#Region "InitializeComponent"

	''' <summary>
	''' Metodo necessario per il supporto della finestra di progettazione - non modificare 
	''' il contenuto del metodo utilizzando l'editor del codice.
	''' </summary>
	Private Sub InitializeComponentPart10()

		'
		' grvFilt
		'
		Me.grvFilt.Columns.AddRange(New GridColumn() {Me.op_codchia, Me.op_datchia, Me.op_prior, Me.op_codlead, Me.op_descodlead, Me.op_numcontr, Me.op_respcl, Me.op_desrespcl, Me.op_persona, Me.op_oggetto, Me.op_codart, Me.op_descodart, Me.op_quant, Me.op_codtchi, Me.op_descodtchi, Me.op_codprob, Me.op_descodprob, Me.op_codperv, Me.op_descodperv, Me.op_opresp, Me.op_desopresp, Me.op_assegnato, Me.op_opinc, Me.op_desopinc, Me.op_apcomm, Me.op_commeca, Me.op_descommeca, Me.op_status, Me.op_codmsos, Me.op_descodmsos, Me.op_datchiu, Me.op_contofat, Me.op_descontofat, Me.op_contofatf, Me.op_descontofatf, Me.op_idprepag, Me.op_codcena, Me.op_descodcena, Me.op_codcfam, Me.op_descodcfam, Me.op_note, Me.op_rma, Me.op_arrmat, Me.op_restmat, Me.op_apcodattp, Me.op_apconfermato, Me.op_apoggetto, Me.op_apdataprev, Me.op_aporaprev, Me.op_apopinc, Me.op_apdesopinc, Me.op_appersona, Me.op_apluogo, Me.op_apunmis, Me.op_apseqgiro, Me.op_apnote, Me.op_datscad, Me.op_orascad})
		Me.grvFilt.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
		Me.grvFilt.Enabled = True
		Me.grvFilt.GridControl = Me.grFilt
		Me.grvFilt.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
		Me.grvFilt.MinRowHeight = 14
		Me.grvFilt.Name = "grvFilt"
		Me.grvFilt.NTSAllowDelete = True
		Me.grvFilt.NTSAllowInsert = True
		Me.grvFilt.NTSAllowUpdate = True
		Me.grvFilt.NTSMenuContext = Nothing
		Me.grvFilt.OptionsCustomization.AllowRowSizing = True
		Me.grvFilt.OptionsFilter.AllowFilterEditor = False
		Me.grvFilt.OptionsNavigation.EnterMoveNextColumn = True
		Me.grvFilt.OptionsNavigation.UseTabKey = False
		Me.grvFilt.OptionsSelection.EnableAppearanceFocusedRow = False
		Me.grvFilt.OptionsView.ColumnAutoWidth = False
		Me.grvFilt.OptionsView.EnableAppearanceEvenRow = True
		Me.grvFilt.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.grvFilt.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
		Me.grvFilt.OptionsView.ShowGroupPanel = False
		Me.grvFilt.RowHeight = 16
		'
		'op_codchia
		'
		Me.op_codchia.AppearanceCell.Options.UseBackColor = True
		Me.op_codchia.AppearanceCell.Options.UseTextOptions = True
		Me.op_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codchia.Caption = "ID"
		Me.op_codchia.Enabled = False
		Me.op_codchia.FieldName = "op_codchia"
		Me.op_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codchia.Name = "op_codchia"
		Me.op_codchia.NTSRepositoryComboBox = Nothing
		Me.op_codchia.NTSRepositoryItemCheck = Nothing
		Me.op_codchia.NTSRepositoryItemMemo = Nothing
		Me.op_codchia.NTSRepositoryItemText = Nothing
		Me.op_codchia.OptionsColumn.AllowEdit = False
		Me.op_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codchia.OptionsColumn.ReadOnly = True
		Me.op_codchia.OptionsFilter.AllowFilter = False
		Me.op_codchia.Visible = True
		Me.op_codchia.VisibleIndex = 0
		'
		'op_datchia
		'
		Me.op_datchia.AppearanceCell.Options.UseBackColor = True
		Me.op_datchia.AppearanceCell.Options.UseTextOptions = True
		Me.op_datchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_datchia.Caption = "Data"
		Me.op_datchia.Enabled = False
		Me.op_datchia.FieldName = "op_datchia"
		Me.op_datchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_datchia.Name = "op_datchia"
		Me.op_datchia.NTSRepositoryComboBox = Nothing
		Me.op_datchia.NTSRepositoryItemCheck = Nothing
		Me.op_datchia.NTSRepositoryItemMemo = Nothing
		Me.op_datchia.NTSRepositoryItemText = Nothing
		Me.op_datchia.OptionsColumn.AllowEdit = False
		Me.op_datchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_datchia.OptionsColumn.ReadOnly = True
		Me.op_datchia.OptionsFilter.AllowFilter = False
		Me.op_datchia.Visible = True
		Me.op_datchia.VisibleIndex = 1
		'
		'op_prior
		'
		Me.op_prior.AppearanceCell.Options.UseBackColor = True
		Me.op_prior.AppearanceCell.Options.UseTextOptions = True
		Me.op_prior.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_prior.Caption = "Priorità"
		Me.op_prior.Enabled = False
		Me.op_prior.FieldName = "op_prior"
		Me.op_prior.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_prior.Name = "op_prior"
		Me.op_prior.NTSRepositoryComboBox = Nothing
		Me.op_prior.NTSRepositoryItemCheck = Nothing
		Me.op_prior.NTSRepositoryItemMemo = Nothing
		Me.op_prior.NTSRepositoryItemText = Nothing
		Me.op_prior.OptionsColumn.AllowEdit = False
		Me.op_prior.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_prior.OptionsColumn.ReadOnly = True
		Me.op_prior.OptionsFilter.AllowFilter = False
		Me.op_prior.Visible = True
		Me.op_prior.VisibleIndex = 2
		'
		'op_codlead
		'
		Me.op_codlead.AppearanceCell.Options.UseBackColor = True
		Me.op_codlead.AppearanceCell.Options.UseTextOptions = True
		Me.op_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codlead.Caption = "ID Lead"
		Me.op_codlead.Enabled = False
		Me.op_codlead.FieldName = "op_codlead"
		Me.op_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codlead.Name = "op_codlead"
		Me.op_codlead.NTSRepositoryComboBox = Nothing
		Me.op_codlead.NTSRepositoryItemCheck = Nothing
		Me.op_codlead.NTSRepositoryItemMemo = Nothing
		Me.op_codlead.NTSRepositoryItemText = Nothing
		Me.op_codlead.OptionsColumn.AllowEdit = False
		Me.op_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codlead.OptionsColumn.ReadOnly = True
		Me.op_codlead.OptionsFilter.AllowFilter = False
		Me.op_codlead.Visible = True
		Me.op_codlead.VisibleIndex = 3
		'
		'op_descodlead
		'
		Me.op_descodlead.AppearanceCell.Options.UseBackColor = True
		Me.op_descodlead.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodlead.Caption = "Descr. Lead"
		Me.op_descodlead.Enabled = False
		Me.op_descodlead.FieldName = "op_descodlead"
		Me.op_descodlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descodlead.Name = "op_descodlead"
		Me.op_descodlead.NTSRepositoryComboBox = Nothing
		Me.op_descodlead.NTSRepositoryItemCheck = Nothing
		Me.op_descodlead.NTSRepositoryItemMemo = Nothing
		Me.op_descodlead.NTSRepositoryItemText = Nothing
		Me.op_descodlead.OptionsColumn.AllowEdit = False
		Me.op_descodlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descodlead.OptionsColumn.ReadOnly = True
		Me.op_descodlead.OptionsFilter.AllowFilter = False
		Me.op_descodlead.Visible = True
		Me.op_descodlead.VisibleIndex = 4
		'
		'op_numcontr
		'
		Me.op_numcontr.AppearanceCell.Options.UseBackColor = True
		Me.op_numcontr.AppearanceCell.Options.UseTextOptions = True
		Me.op_numcontr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_numcontr.Caption = "N. contratto"
		Me.op_numcontr.Enabled = False
		Me.op_numcontr.FieldName = "op_numcontr"
		Me.op_numcontr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_numcontr.Name = "op_numcontr"
		Me.op_numcontr.NTSRepositoryComboBox = Nothing
		Me.op_numcontr.NTSRepositoryItemCheck = Nothing
		Me.op_numcontr.NTSRepositoryItemMemo = Nothing
		Me.op_numcontr.NTSRepositoryItemText = Nothing
		Me.op_numcontr.OptionsColumn.AllowEdit = False
		Me.op_numcontr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_numcontr.OptionsColumn.ReadOnly = True
		Me.op_numcontr.OptionsFilter.AllowFilter = False
		Me.op_numcontr.Visible = True
		Me.op_numcontr.VisibleIndex = 5
		'
		'op_respcl
		'
		Me.op_respcl.AppearanceCell.Options.UseBackColor = True
		Me.op_respcl.AppearanceCell.Options.UseTextOptions = True
		Me.op_respcl.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_respcl.Caption = "Op. resp. Lead"
		Me.op_respcl.Enabled = False
		Me.op_respcl.FieldName = "op_respcl"
		Me.op_respcl.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_respcl.Name = "op_respcl"
		Me.op_respcl.NTSRepositoryComboBox = Nothing
		Me.op_respcl.NTSRepositoryItemCheck = Nothing
		Me.op_respcl.NTSRepositoryItemMemo = Nothing
		Me.op_respcl.NTSRepositoryItemText = Nothing
		Me.op_respcl.OptionsColumn.AllowEdit = False
		Me.op_respcl.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_respcl.OptionsColumn.ReadOnly = True
		Me.op_respcl.OptionsFilter.AllowFilter = False
		Me.op_respcl.Visible = True
		Me.op_respcl.VisibleIndex = 6
		'
		'op_desrespcl
		'
		Me.op_desrespcl.AppearanceCell.Options.UseBackColor = True
		Me.op_desrespcl.AppearanceCell.Options.UseTextOptions = True
		Me.op_desrespcl.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_desrespcl.Caption = "Descr. op. resp. Lead"
		Me.op_desrespcl.Enabled = False
		Me.op_desrespcl.FieldName = "op_desrespcl"
		Me.op_desrespcl.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_desrespcl.Name = "op_desrespcl"
		Me.op_desrespcl.NTSRepositoryComboBox = Nothing
		Me.op_desrespcl.NTSRepositoryItemCheck = Nothing
		Me.op_desrespcl.NTSRepositoryItemMemo = Nothing
		Me.op_desrespcl.NTSRepositoryItemText = Nothing
		Me.op_desrespcl.OptionsColumn.AllowEdit = False
		Me.op_desrespcl.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_desrespcl.OptionsColumn.ReadOnly = True
		Me.op_desrespcl.OptionsFilter.AllowFilter = False
		Me.op_desrespcl.Visible = True
		Me.op_desrespcl.VisibleIndex = 7
		'
		'op_persona
		'
		Me.op_persona.AppearanceCell.Options.UseBackColor = True
		Me.op_persona.AppearanceCell.Options.UseTextOptions = True
		Me.op_persona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_persona.Caption = "Persona"
		Me.op_persona.Enabled = False
		Me.op_persona.FieldName = "op_persona"
		Me.op_persona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_persona.Name = "op_persona"
		Me.op_persona.NTSRepositoryComboBox = Nothing
		Me.op_persona.NTSRepositoryItemCheck = Nothing
		Me.op_persona.NTSRepositoryItemMemo = Nothing
		Me.op_persona.NTSRepositoryItemText = Nothing
		Me.op_persona.OptionsColumn.AllowEdit = False
		Me.op_persona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_persona.OptionsColumn.ReadOnly = True
		Me.op_persona.OptionsFilter.AllowFilter = False
		Me.op_persona.Visible = True
		Me.op_persona.VisibleIndex = 8
		'
		'op_oggetto
		'
		Me.op_oggetto.AppearanceCell.Options.UseBackColor = True
		Me.op_oggetto.AppearanceCell.Options.UseTextOptions = True
		Me.op_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_oggetto.Caption = "Oggetto"
		Me.op_oggetto.Enabled = False
		Me.op_oggetto.FieldName = "op_oggetto"
		Me.op_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_oggetto.Name = "op_oggetto"
		Me.op_oggetto.NTSRepositoryComboBox = Nothing
		Me.op_oggetto.NTSRepositoryItemCheck = Nothing
		Me.op_oggetto.NTSRepositoryItemMemo = Nothing
		Me.op_oggetto.NTSRepositoryItemText = Nothing
		Me.op_oggetto.OptionsColumn.AllowEdit = False
		Me.op_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_oggetto.OptionsColumn.ReadOnly = True
		Me.op_oggetto.OptionsFilter.AllowFilter = False
		Me.op_oggetto.Visible = True
		Me.op_oggetto.VisibleIndex = 9
		'
		'op_codart
		'
		Me.op_codart.AppearanceCell.Options.UseBackColor = True
		Me.op_codart.AppearanceCell.Options.UseTextOptions = True
		Me.op_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codart.Caption = "Articolo"
		Me.op_codart.Enabled = False
		Me.op_codart.FieldName = "op_codart"
		Me.op_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codart.Name = "op_codart"
		Me.op_codart.NTSRepositoryComboBox = Nothing
		Me.op_codart.NTSRepositoryItemCheck = Nothing
		Me.op_codart.NTSRepositoryItemMemo = Nothing
		Me.op_codart.NTSRepositoryItemText = Nothing
		Me.op_codart.OptionsColumn.AllowEdit = False
		Me.op_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codart.OptionsColumn.ReadOnly = True
		Me.op_codart.OptionsFilter.AllowFilter = False
		Me.op_codart.Visible = True
		Me.op_codart.VisibleIndex = 10
		'
		'op_descodart
		'
		Me.op_descodart.AppearanceCell.Options.UseBackColor = True
		Me.op_descodart.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodart.Caption = "Descr. articolo"
		Me.op_descodart.Enabled = False
		Me.op_descodart.FieldName = "op_descodart"
		Me.op_descodart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descodart.Name = "op_descodart"
		Me.op_descodart.NTSRepositoryComboBox = Nothing
		Me.op_descodart.NTSRepositoryItemCheck = Nothing
		Me.op_descodart.NTSRepositoryItemMemo = Nothing
		Me.op_descodart.NTSRepositoryItemText = Nothing
		Me.op_descodart.OptionsColumn.AllowEdit = False
		Me.op_descodart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descodart.OptionsColumn.ReadOnly = True
		Me.op_descodart.OptionsFilter.AllowFilter = False
		Me.op_descodart.Visible = True
		Me.op_descodart.VisibleIndex = 11
		'
		'op_quant
		'
		Me.op_quant.AppearanceCell.Options.UseBackColor = True
		Me.op_quant.AppearanceCell.Options.UseTextOptions = True
		Me.op_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_quant.Caption = "Quantità"
		Me.op_quant.Enabled = False
		Me.op_quant.FieldName = "op_quant"
		Me.op_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_quant.Name = "op_quant"
		Me.op_quant.NTSRepositoryComboBox = Nothing
		Me.op_quant.NTSRepositoryItemCheck = Nothing
		Me.op_quant.NTSRepositoryItemMemo = Nothing
		Me.op_quant.NTSRepositoryItemText = Nothing
		Me.op_quant.OptionsColumn.AllowEdit = False
		Me.op_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_quant.OptionsColumn.ReadOnly = True
		Me.op_quant.OptionsFilter.AllowFilter = False
		Me.op_quant.Visible = True
		Me.op_quant.VisibleIndex = 12
		'
		'op_codtchi
		'
		Me.op_codtchi.AppearanceCell.Options.UseBackColor = True
		Me.op_codtchi.AppearanceCell.Options.UseTextOptions = True
		Me.op_codtchi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codtchi.Caption = "Tipo chiamata"
		Me.op_codtchi.Enabled = False
		Me.op_codtchi.FieldName = "op_codtchi"
		Me.op_codtchi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codtchi.Name = "op_codtchi"
		Me.op_codtchi.NTSRepositoryComboBox = Nothing
		Me.op_codtchi.NTSRepositoryItemCheck = Nothing
		Me.op_codtchi.NTSRepositoryItemMemo = Nothing
		Me.op_codtchi.NTSRepositoryItemText = Nothing
		Me.op_codtchi.OptionsColumn.AllowEdit = False
		Me.op_codtchi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codtchi.OptionsColumn.ReadOnly = True
		Me.op_codtchi.OptionsFilter.AllowFilter = False
		Me.op_codtchi.Visible = True
		Me.op_codtchi.VisibleIndex = 13
		'
		'op_descodtchi
		'
		Me.op_descodtchi.AppearanceCell.Options.UseBackColor = True
		Me.op_descodtchi.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodtchi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodtchi.Caption = "Descr. tipo chiamata"
		Me.op_descodtchi.Enabled = False
		Me.op_descodtchi.FieldName = "op_descodtchi"
		Me.op_descodtchi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descodtchi.Name = "op_descodtchi"
		Me.op_descodtchi.NTSRepositoryComboBox = Nothing
		Me.op_descodtchi.NTSRepositoryItemCheck = Nothing
		Me.op_descodtchi.NTSRepositoryItemMemo = Nothing
		Me.op_descodtchi.NTSRepositoryItemText = Nothing
		Me.op_descodtchi.OptionsColumn.AllowEdit = False
		Me.op_descodtchi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descodtchi.OptionsColumn.ReadOnly = True
		Me.op_descodtchi.OptionsFilter.AllowFilter = False
		Me.op_descodtchi.Visible = True
		Me.op_descodtchi.VisibleIndex = 14
		'
		'op_codprob
		'
		Me.op_codprob.AppearanceCell.Options.UseBackColor = True
		Me.op_codprob.AppearanceCell.Options.UseTextOptions = True
		Me.op_codprob.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codprob.Caption = "Problema"
		Me.op_codprob.Enabled = False
		Me.op_codprob.FieldName = "op_codprob"
		Me.op_codprob.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codprob.Name = "op_codprob"
		Me.op_codprob.NTSRepositoryComboBox = Nothing
		Me.op_codprob.NTSRepositoryItemCheck = Nothing
		Me.op_codprob.NTSRepositoryItemMemo = Nothing
		Me.op_codprob.NTSRepositoryItemText = Nothing
		Me.op_codprob.OptionsColumn.AllowEdit = False
		Me.op_codprob.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codprob.OptionsColumn.ReadOnly = True
		Me.op_codprob.OptionsFilter.AllowFilter = False
		Me.op_codprob.Visible = True
		Me.op_codprob.VisibleIndex = 15
		'
		'op_descodprob
		'
		Me.op_descodprob.AppearanceCell.Options.UseBackColor = True
		Me.op_descodprob.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodprob.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodprob.Caption = "Descr. problema"
		Me.op_descodprob.Enabled = False
		Me.op_descodprob.FieldName = "op_descodprob"
		Me.op_descodprob.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descodprob.Name = "op_descodprob"
		Me.op_descodprob.NTSRepositoryComboBox = Nothing
		Me.op_descodprob.NTSRepositoryItemCheck = Nothing
		Me.op_descodprob.NTSRepositoryItemMemo = Nothing
		Me.op_descodprob.NTSRepositoryItemText = Nothing
		Me.op_descodprob.OptionsColumn.AllowEdit = False
		Me.op_descodprob.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descodprob.OptionsColumn.ReadOnly = True
		Me.op_descodprob.OptionsFilter.AllowFilter = False
		Me.op_descodprob.Visible = True
		Me.op_descodprob.VisibleIndex = 16
		'
		'op_codperv
		'
		Me.op_codperv.AppearanceCell.Options.UseBackColor = True
		Me.op_codperv.AppearanceCell.Options.UseTextOptions = True
		Me.op_codperv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codperv.Caption = "Modalità acq."
		Me.op_codperv.Enabled = False
		Me.op_codperv.FieldName = "op_codperv"
		Me.op_codperv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codperv.Name = "op_codperv"
		Me.op_codperv.NTSRepositoryComboBox = Nothing
		Me.op_codperv.NTSRepositoryItemCheck = Nothing
		Me.op_codperv.NTSRepositoryItemMemo = Nothing
		Me.op_codperv.NTSRepositoryItemText = Nothing
		Me.op_codperv.OptionsColumn.AllowEdit = False
		Me.op_codperv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codperv.OptionsColumn.ReadOnly = True
		Me.op_codperv.OptionsFilter.AllowFilter = False
		Me.op_codperv.Visible = True
		Me.op_codperv.VisibleIndex = 17
		'
		'op_descodperv
		'
		Me.op_descodperv.AppearanceCell.Options.UseBackColor = True
		Me.op_descodperv.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodperv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodperv.Caption = "Descr. modalità acq."
		Me.op_descodperv.Enabled = False
		Me.op_descodperv.FieldName = "op_descodperv"
		Me.op_descodperv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descodperv.Name = "op_descodperv"
		Me.op_descodperv.NTSRepositoryComboBox = Nothing
		Me.op_descodperv.NTSRepositoryItemCheck = Nothing
		Me.op_descodperv.NTSRepositoryItemMemo = Nothing
		Me.op_descodperv.NTSRepositoryItemText = Nothing
		Me.op_descodperv.OptionsColumn.AllowEdit = False
		Me.op_descodperv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descodperv.OptionsColumn.ReadOnly = True
		Me.op_descodperv.OptionsFilter.AllowFilter = False
		Me.op_descodperv.Visible = True
		Me.op_descodperv.VisibleIndex = 18
		'
		'op_opresp
		'
		Me.op_opresp.AppearanceCell.Options.UseBackColor = True
		Me.op_opresp.AppearanceCell.Options.UseTextOptions = True
		Me.op_opresp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_opresp.Caption = "Op. resp."
		Me.op_opresp.Enabled = False
		Me.op_opresp.FieldName = "op_opresp"
		Me.op_opresp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_opresp.Name = "op_opresp"
		Me.op_opresp.NTSRepositoryComboBox = Nothing
		Me.op_opresp.NTSRepositoryItemCheck = Nothing
		Me.op_opresp.NTSRepositoryItemMemo = Nothing
		Me.op_opresp.NTSRepositoryItemText = Nothing
		Me.op_opresp.OptionsColumn.AllowEdit = False
		Me.op_opresp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_opresp.OptionsColumn.ReadOnly = True
		Me.op_opresp.OptionsFilter.AllowFilter = False
		Me.op_opresp.Visible = True
		Me.op_opresp.VisibleIndex = 19
		'
		'op_desopresp
		'
		Me.op_desopresp.AppearanceCell.Options.UseBackColor = True
		Me.op_desopresp.AppearanceCell.Options.UseTextOptions = True
		Me.op_desopresp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_desopresp.Caption = "Descr. op. resp."
		Me.op_desopresp.Enabled = False
		Me.op_desopresp.FieldName = "op_desopresp"
		Me.op_desopresp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_desopresp.Name = "op_desopresp"
		Me.op_desopresp.NTSRepositoryComboBox = Nothing
		Me.op_desopresp.NTSRepositoryItemCheck = Nothing
		Me.op_desopresp.NTSRepositoryItemMemo = Nothing
		Me.op_desopresp.NTSRepositoryItemText = Nothing
		Me.op_desopresp.OptionsColumn.AllowEdit = False
		Me.op_desopresp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_desopresp.OptionsColumn.ReadOnly = True
		Me.op_desopresp.OptionsFilter.AllowFilter = False
		Me.op_desopresp.Visible = True
		Me.op_desopresp.VisibleIndex = 20
		'
		'op_assegnato
		'
		Me.op_assegnato.AppearanceCell.Options.UseBackColor = True
		Me.op_assegnato.AppearanceCell.Options.UseTextOptions = True
		Me.op_assegnato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_assegnato.Caption = "Assegnato"
		Me.op_assegnato.Enabled = False
		Me.op_assegnato.FieldName = "op_assegnato"
		Me.op_assegnato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_assegnato.Name = "op_assegnato"
		Me.op_assegnato.NTSRepositoryComboBox = Nothing
		Me.op_assegnato.NTSRepositoryItemCheck = Nothing
		Me.op_assegnato.NTSRepositoryItemMemo = Nothing
		Me.op_assegnato.NTSRepositoryItemText = Nothing
		Me.op_assegnato.OptionsColumn.AllowEdit = False
		Me.op_assegnato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_assegnato.OptionsColumn.ReadOnly = True
		Me.op_assegnato.OptionsFilter.AllowFilter = False
		Me.op_assegnato.Visible = True
		Me.op_assegnato.VisibleIndex = 21
		'
		'op_opinc
		'
		Me.op_opinc.AppearanceCell.Options.UseBackColor = True
		Me.op_opinc.AppearanceCell.Options.UseTextOptions = True
		Me.op_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_opinc.Caption = "Op. incaricato"
		Me.op_opinc.Enabled = False
		Me.op_opinc.FieldName = "op_opinc"
		Me.op_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_opinc.Name = "op_opinc"
		Me.op_opinc.NTSRepositoryComboBox = Nothing
		Me.op_opinc.NTSRepositoryItemCheck = Nothing
		Me.op_opinc.NTSRepositoryItemMemo = Nothing
		Me.op_opinc.NTSRepositoryItemText = Nothing
		Me.op_opinc.OptionsColumn.AllowEdit = False
		Me.op_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_opinc.OptionsColumn.ReadOnly = True
		Me.op_opinc.OptionsFilter.AllowFilter = False
		Me.op_opinc.Visible = True
		Me.op_opinc.VisibleIndex = 22
		'
		'op_desopinc
		'
		Me.op_desopinc.AppearanceCell.Options.UseBackColor = True
		Me.op_desopinc.AppearanceCell.Options.UseTextOptions = True
		Me.op_desopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_desopinc.Caption = "Descr. op. incaricato"
		Me.op_desopinc.Enabled = False
		Me.op_desopinc.FieldName = "op_desopinc"
		Me.op_desopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_desopinc.Name = "op_desopinc"
		Me.op_desopinc.NTSRepositoryComboBox = Nothing
		Me.op_desopinc.NTSRepositoryItemCheck = Nothing
		Me.op_desopinc.NTSRepositoryItemMemo = Nothing
		Me.op_desopinc.NTSRepositoryItemText = Nothing
		Me.op_desopinc.OptionsColumn.AllowEdit = False
		Me.op_desopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_desopinc.OptionsColumn.ReadOnly = True
		Me.op_desopinc.OptionsFilter.AllowFilter = False
		Me.op_desopinc.Visible = True
		Me.op_desopinc.VisibleIndex = 23
		'
		'op_apcomm
		'
		Me.op_apcomm.AppearanceCell.Options.UseBackColor = True
		Me.op_apcomm.AppearanceCell.Options.UseTextOptions = True
		Me.op_apcomm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_apcomm.Caption = "Commessa aperta"
		Me.op_apcomm.Enabled = False
		Me.op_apcomm.FieldName = "op_apcomm"
		Me.op_apcomm.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_apcomm.Name = "op_apcomm"
		Me.op_apcomm.NTSRepositoryComboBox = Nothing
		Me.op_apcomm.NTSRepositoryItemCheck = Nothing
		Me.op_apcomm.NTSRepositoryItemMemo = Nothing
		Me.op_apcomm.NTSRepositoryItemText = Nothing
		Me.op_apcomm.OptionsColumn.AllowEdit = False
		Me.op_apcomm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_apcomm.OptionsColumn.ReadOnly = True
		Me.op_apcomm.OptionsFilter.AllowFilter = False
		Me.op_apcomm.Visible = True
		Me.op_apcomm.VisibleIndex = 24
		'
		'op_commeca
		'
		Me.op_commeca.AppearanceCell.Options.UseBackColor = True
		Me.op_commeca.AppearanceCell.Options.UseTextOptions = True
		Me.op_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_commeca.Caption = "Commessa"
		Me.op_commeca.Enabled = False
		Me.op_commeca.FieldName = "op_commeca"
		Me.op_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_commeca.Name = "op_commeca"
		Me.op_commeca.NTSRepositoryComboBox = Nothing
		Me.op_commeca.NTSRepositoryItemCheck = Nothing
		Me.op_commeca.NTSRepositoryItemMemo = Nothing
		Me.op_commeca.NTSRepositoryItemText = Nothing
		Me.op_commeca.OptionsColumn.AllowEdit = False
		Me.op_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_commeca.OptionsColumn.ReadOnly = True
		Me.op_commeca.OptionsFilter.AllowFilter = False
		Me.op_commeca.Visible = True
		Me.op_commeca.VisibleIndex = 25
		'
		'op_descommeca
		'
		Me.op_descommeca.AppearanceCell.Options.UseBackColor = True
		Me.op_descommeca.AppearanceCell.Options.UseTextOptions = True
		Me.op_descommeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descommeca.Caption = "Descr. commessa"
		Me.op_descommeca.Enabled = False
		Me.op_descommeca.FieldName = "op_descommeca"
		Me.op_descommeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_descommeca.Name = "op_descommeca"
		Me.op_descommeca.NTSRepositoryComboBox = Nothing
		Me.op_descommeca.NTSRepositoryItemCheck = Nothing
		Me.op_descommeca.NTSRepositoryItemMemo = Nothing
		Me.op_descommeca.NTSRepositoryItemText = Nothing
		Me.op_descommeca.OptionsColumn.AllowEdit = False
		Me.op_descommeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_descommeca.OptionsColumn.ReadOnly = True
		Me.op_descommeca.OptionsFilter.AllowFilter = False
		Me.op_descommeca.Visible = True
		Me.op_descommeca.VisibleIndex = 26
		'
		'op_status
		'
		Me.op_status.AppearanceCell.Options.UseBackColor = True
		Me.op_status.AppearanceCell.Options.UseTextOptions = True
		Me.op_status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_status.Caption = "Status"
		Me.op_status.Enabled = False
		Me.op_status.FieldName = "op_status"
		Me.op_status.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_status.Name = "op_status"
		Me.op_status.NTSRepositoryComboBox = Nothing
		Me.op_status.NTSRepositoryItemCheck = Nothing
		Me.op_status.NTSRepositoryItemMemo = Nothing
		Me.op_status.NTSRepositoryItemText = Nothing
		Me.op_status.OptionsColumn.AllowEdit = False
		Me.op_status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_status.OptionsColumn.ReadOnly = True
		Me.op_status.OptionsFilter.AllowFilter = False
		Me.op_status.Visible = True
		Me.op_status.VisibleIndex = 27
		'
		'op_codmsos
		'
		Me.op_codmsos.AppearanceCell.Options.UseBackColor = True
		Me.op_codmsos.AppearanceCell.Options.UseTextOptions = True
		Me.op_codmsos.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codmsos.Caption = "Causale chiusura"
		Me.op_codmsos.Enabled = False
		Me.op_codmsos.FieldName = "op_codmsos"
		Me.op_codmsos.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codmsos.Name = "op_codmsos"
		Me.op_codmsos.NTSRepositoryComboBox = Nothing
		Me.op_codmsos.NTSRepositoryItemCheck = Nothing
		Me.op_codmsos.NTSRepositoryItemMemo = Nothing
		Me.op_codmsos.NTSRepositoryItemText = Nothing
		Me.op_codmsos.OptionsColumn.AllowEdit = False
		Me.op_codmsos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codmsos.OptionsColumn.ReadOnly = True
		Me.op_codmsos.OptionsFilter.AllowFilter = False
		Me.op_codmsos.Visible = True
		Me.op_codmsos.VisibleIndex = 28
		'
		'op_descodmsos
		'
		Me.op_descodmsos.AppearanceCell.Options.UseBackColor = True
		Me.op_descodmsos.AppearanceCell.Options.UseTextOptions = True
		Me.op_descodmsos.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_descodmsos.Caption = "Descr. causale chiusura"
		Me.op_descodmsos.Enabled = False
		Me.op_descodmsos.FieldName = "op_descodmsos"

	End Sub

#End Region 'InitializeComponent

End Class
