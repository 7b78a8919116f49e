Imports BE__FRWK
Imports BE__CZOO
Imports BE__BASN
Imports BE__BASE
Imports System.Math
Imports BE__MENU
Imports BN__CHIL
Imports BN__BROW
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars
Imports BNCSGCHI.CSUTILITY
Imports BNCSGCHI.NS_STRUCNTTP.STRUCSGCHI
Imports DevExpress.XtraGrid.Columns
Imports BNCSGCHI.NS_Functions.NS_CSHCCSG


Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart4()

        '
        'xx_contoca
        '
        Me.xx_contoca.NTSRepositoryItemText = Nothing
        Me.xx_contoca.OptionsColumn.AllowEdit = False
        Me.xx_contoca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_contoca.OptionsColumn.ReadOnly = True
        Me.xx_contoca.OptionsFilter.AllowFilter = False
        '
        'ri_codcena
        '
        Me.ri_codcena.AppearanceCell.Options.UseBackColor = True
        Me.ri_codcena.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codcena.Caption = "Centro CA"
        Me.ri_codcena.Enabled = True
        Me.ri_codcena.FieldName = "ri_codcena"
        Me.ri_codcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codcena.Name = "ri_codcena"
        Me.ri_codcena.NTSRepositoryComboBox = Nothing
        Me.ri_codcena.NTSRepositoryItemCheck = Nothing
        Me.ri_codcena.NTSRepositoryItemMemo = Nothing
        Me.ri_codcena.NTSRepositoryItemText = Nothing
        Me.ri_codcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codcena.OptionsFilter.AllowFilter = False
        '
        'xx_codcena
        '
        Me.xx_codcena.AppearanceCell.Options.UseBackColor = True
        Me.xx_codcena.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codcena.Caption = "Descr. centro CA"
        Me.xx_codcena.Enabled = False
        Me.xx_codcena.FieldName = "xx_codcena"
        Me.xx_codcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codcena.Name = "xx_codcena"
        Me.xx_codcena.NTSRepositoryComboBox = Nothing
        Me.xx_codcena.NTSRepositoryItemCheck = Nothing
        Me.xx_codcena.NTSRepositoryItemMemo = Nothing
        Me.xx_codcena.NTSRepositoryItemText = Nothing
        Me.xx_codcena.OptionsColumn.AllowEdit = False
        Me.xx_codcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codcena.OptionsColumn.ReadOnly = True
        Me.xx_codcena.OptionsFilter.AllowFilter = False
        '
        'ri_commeca
        '
        Me.ri_commeca.AppearanceCell.Options.UseBackColor = True
        Me.ri_commeca.AppearanceCell.Options.UseTextOptions = True
        Me.ri_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_commeca.Caption = "Commessa"
        Me.ri_commeca.Enabled = True
        Me.ri_commeca.FieldName = "ri_commeca"
        Me.ri_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_commeca.Name = "ri_commeca"
        Me.ri_commeca.NTSRepositoryComboBox = Nothing
        Me.ri_commeca.NTSRepositoryItemCheck = Nothing
        Me.ri_commeca.NTSRepositoryItemMemo = Nothing
        Me.ri_commeca.NTSRepositoryItemText = Nothing
        Me.ri_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_commeca.OptionsFilter.AllowFilter = False
        '
        'xx_commeca
        '
        Me.xx_commeca.AppearanceCell.Options.UseBackColor = True
        Me.xx_commeca.AppearanceCell.Options.UseTextOptions = True
        Me.xx_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_commeca.Caption = "Descr. commessa"
        Me.xx_commeca.Enabled = False
        Me.xx_commeca.FieldName = "xx_commeca"
        Me.xx_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_commeca.Name = "xx_commeca"
        Me.xx_commeca.NTSRepositoryComboBox = Nothing
        Me.xx_commeca.NTSRepositoryItemCheck = Nothing
        Me.xx_commeca.NTSRepositoryItemMemo = Nothing
        Me.xx_commeca.NTSRepositoryItemText = Nothing
        Me.xx_commeca.OptionsColumn.AllowEdit = False
        Me.xx_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_commeca.OptionsColumn.ReadOnly = True
        Me.xx_commeca.OptionsFilter.AllowFilter = False
        '
        'ri_codcfam
        '
        Me.ri_codcfam.AppearanceCell.Options.UseBackColor = True
        Me.ri_codcfam.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codcfam.Caption = "Linea/famiglia"
        Me.ri_codcfam.Enabled = True
        Me.ri_codcfam.FieldName = "ri_codcfam"
        Me.ri_codcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codcfam.Name = "ri_codcfam"
        Me.ri_codcfam.NTSRepositoryComboBox = Nothing
        Me.ri_codcfam.NTSRepositoryItemCheck = Nothing
        Me.ri_codcfam.NTSRepositoryItemMemo = Nothing
        Me.ri_codcfam.NTSRepositoryItemText = Nothing
        Me.ri_codcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codcfam.OptionsFilter.AllowFilter = False
        '
        'xx_codcfam
        '
        Me.xx_codcfam.AppearanceCell.Options.UseBackColor = True
        Me.xx_codcfam.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codcfam.Caption = "Descr. linea/famiglia"
        Me.xx_codcfam.Enabled = False
        Me.xx_codcfam.FieldName = "xx_codcfam"
        Me.xx_codcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codcfam.Name = "xx_codcfam"
        Me.xx_codcfam.NTSRepositoryComboBox = Nothing
        Me.xx_codcfam.NTSRepositoryItemCheck = Nothing
        Me.xx_codcfam.NTSRepositoryItemMemo = Nothing
        Me.xx_codcfam.NTSRepositoryItemText = Nothing
        Me.xx_codcfam.OptionsColumn.AllowEdit = False
        Me.xx_codcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codcfam.OptionsColumn.ReadOnly = True
        Me.xx_codcfam.OptionsFilter.AllowFilter = False
        '
        'xx_motipork
        '
        Me.xx_motipork.AppearanceCell.Options.UseBackColor = True
        Me.xx_motipork.AppearanceCell.Options.UseTextOptions = True
        Me.xx_motipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_motipork.Caption = "Tipo impegno"
        Me.xx_motipork.Enabled = False
        Me.xx_motipork.FieldName = "xx_motipork"
        Me.xx_motipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_motipork.Name = "xx_motipork"
        Me.xx_motipork.NTSRepositoryComboBox = Nothing
        Me.xx_motipork.NTSRepositoryItemCheck = Nothing
        Me.xx_motipork.NTSRepositoryItemMemo = Nothing
        Me.xx_motipork.NTSRepositoryItemText = Nothing
        Me.xx_motipork.OptionsColumn.AllowEdit = False
        Me.xx_motipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_motipork.OptionsColumn.ReadOnly = True
        Me.xx_motipork.OptionsFilter.AllowFilter = False
        Me.xx_motipork.Visible = True
        Me.xx_motipork.VisibleIndex = 27
        '
        'ri_moanno
        '
        Me.ri_moanno.AppearanceCell.Options.UseBackColor = True
        Me.ri_moanno.AppearanceCell.Options.UseTextOptions = True
        Me.ri_moanno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_moanno.Caption = "Anno impegno"
        Me.ri_moanno.Enabled = False
        Me.ri_moanno.FieldName = "ri_moanno"
        Me.ri_moanno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_moanno.Name = "ri_moanno"
        Me.ri_moanno.NTSRepositoryComboBox = Nothing
        Me.ri_moanno.NTSRepositoryItemCheck = Nothing
        Me.ri_moanno.NTSRepositoryItemMemo = Nothing
        Me.ri_moanno.NTSRepositoryItemText = Nothing
        Me.ri_moanno.OptionsColumn.AllowEdit = False
        Me.ri_moanno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_moanno.OptionsColumn.ReadOnly = True
        Me.ri_moanno.OptionsFilter.AllowFilter = False
        Me.ri_moanno.Visible = True
        Me.ri_moanno.VisibleIndex = 28
        '
        'ri_moserie
        '
        Me.ri_moserie.AppearanceCell.Options.UseBackColor = True
        Me.ri_moserie.AppearanceCell.Options.UseTextOptions = True
        Me.ri_moserie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_moserie.Caption = "Serie impegno"
        Me.ri_moserie.Enabled = False
        Me.ri_moserie.FieldName = "ri_moserie"
        Me.ri_moserie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_moserie.Name = "ri_moserie"
        Me.ri_moserie.NTSRepositoryComboBox = Nothing
        Me.ri_moserie.NTSRepositoryItemCheck = Nothing
        Me.ri_moserie.NTSRepositoryItemMemo = Nothing
        Me.ri_moserie.NTSRepositoryItemText = Nothing
        Me.ri_moserie.OptionsColumn.AllowEdit = False
        Me.ri_moserie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_moserie.OptionsColumn.ReadOnly = True
        Me.ri_moserie.OptionsFilter.AllowFilter = False
        Me.ri_moserie.Visible = True
        Me.ri_moserie.VisibleIndex = 29
        '
        'ri_monumord
        '
        Me.ri_monumord.AppearanceCell.Options.UseBackColor = True
        Me.ri_monumord.AppearanceCell.Options.UseTextOptions = True
        Me.ri_monumord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_monumord.Caption = "Numero impegno"
        Me.ri_monumord.Enabled = False
        Me.ri_monumord.FieldName = "ri_monumord"
        Me.ri_monumord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_monumord.Name = "ri_monumord"
        Me.ri_monumord.NTSRepositoryComboBox = Nothing
        Me.ri_monumord.NTSRepositoryItemCheck = Nothing
        Me.ri_monumord.NTSRepositoryItemMemo = Nothing
        Me.ri_monumord.NTSRepositoryItemText = Nothing
        Me.ri_monumord.OptionsColumn.AllowEdit = False
        Me.ri_monumord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_monumord.OptionsColumn.ReadOnly = True
        Me.ri_monumord.OptionsFilter.AllowFilter = False
        Me.ri_monumord.Visible = True
        Me.ri_monumord.VisibleIndex = 30
        '
        'ri_moriga
        '
        Me.ri_moriga.AppearanceCell.Options.UseBackColor = True
        Me.ri_moriga.AppearanceCell.Options.UseTextOptions = True
        Me.ri_moriga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_moriga.Caption = "riga impegno"
        Me.ri_moriga.Enabled = False
        Me.ri_moriga.FieldName = "ri_moriga"
        Me.ri_moriga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_moriga.Name = "ri_moriga"
        Me.ri_moriga.NTSRepositoryComboBox = Nothing
        Me.ri_moriga.NTSRepositoryItemCheck = Nothing
        Me.ri_moriga.NTSRepositoryItemMemo = Nothing
        Me.ri_moriga.NTSRepositoryItemText = Nothing
        Me.ri_moriga.OptionsColumn.AllowEdit = False
        Me.ri_moriga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_moriga.OptionsColumn.ReadOnly = True
        Me.ri_moriga.OptionsFilter.AllowFilter = False
        Me.ri_moriga.Visible = True
        Me.ri_moriga.VisibleIndex = 31
        '
        'xx_mmtipork
        '
        Me.xx_mmtipork.AppearanceCell.Options.UseBackColor = True
        Me.xx_mmtipork.AppearanceCell.Options.UseTextOptions = True
        Me.xx_mmtipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_mmtipork.Caption = "Tipo scarico"
        Me.xx_mmtipork.Enabled = False
        Me.xx_mmtipork.FieldName = "xx_mmtipork"
        Me.xx_mmtipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_mmtipork.Name = "xx_mmtipork"
        Me.xx_mmtipork.NTSRepositoryComboBox = Nothing
        Me.xx_mmtipork.NTSRepositoryItemCheck = Nothing
        Me.xx_mmtipork.NTSRepositoryItemMemo = Nothing
        Me.xx_mmtipork.NTSRepositoryItemText = Nothing
        Me.xx_mmtipork.OptionsColumn.AllowEdit = False
        Me.xx_mmtipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_mmtipork.OptionsColumn.ReadOnly = True
        Me.xx_mmtipork.OptionsFilter.AllowFilter = False
        Me.xx_mmtipork.Visible = True
        Me.xx_mmtipork.VisibleIndex = 32
        '
        'ri_mmanno
        '
        Me.ri_mmanno.AppearanceCell.Options.UseBackColor = True
        Me.ri_mmanno.AppearanceCell.Options.UseTextOptions = True
        Me.ri_mmanno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_mmanno.Caption = "Anno scarico"
        Me.ri_mmanno.Enabled = False
        Me.ri_mmanno.FieldName = "ri_mmanno"
        Me.ri_mmanno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_mmanno.Name = "ri_mmanno"
        Me.ri_mmanno.NTSRepositoryComboBox = Nothing
        Me.ri_mmanno.NTSRepositoryItemCheck = Nothing
        Me.ri_mmanno.NTSRepositoryItemMemo = Nothing
        Me.ri_mmanno.NTSRepositoryItemText = Nothing
        Me.ri_mmanno.OptionsColumn.AllowEdit = False
        Me.ri_mmanno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_mmanno.OptionsColumn.ReadOnly = True
        Me.ri_mmanno.OptionsFilter.AllowFilter = False
        Me.ri_mmanno.Visible = True
        Me.ri_mmanno.VisibleIndex = 33
        '
        'ri_mmserie
        '
        Me.ri_mmserie.AppearanceCell.Options.UseBackColor = True
        Me.ri_mmserie.AppearanceCell.Options.UseTextOptions = True
        Me.ri_mmserie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_mmserie.Caption = "Serie scarico"
        Me.ri_mmserie.Enabled = False
        Me.ri_mmserie.FieldName = "ri_mmserie"
        Me.ri_mmserie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_mmserie.Name = "ri_mmserie"
        Me.ri_mmserie.NTSRepositoryComboBox = Nothing
        Me.ri_mmserie.NTSRepositoryItemCheck = Nothing
        Me.ri_mmserie.NTSRepositoryItemMemo = Nothing
        Me.ri_mmserie.NTSRepositoryItemText = Nothing
        Me.ri_mmserie.OptionsColumn.AllowEdit = False
        Me.ri_mmserie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_mmserie.OptionsColumn.ReadOnly = True
        Me.ri_mmserie.OptionsFilter.AllowFilter = False
        Me.ri_mmserie.Visible = True
        Me.ri_mmserie.VisibleIndex = 34
        '
        'ri_mmnumdoc
        '
        Me.ri_mmnumdoc.AppearanceCell.Options.UseBackColor = True
        Me.ri_mmnumdoc.AppearanceCell.Options.UseTextOptions = True
        Me.ri_mmnumdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_mmnumdoc.Caption = "Numero scarico"
        Me.ri_mmnumdoc.Enabled = False
        Me.ri_mmnumdoc.FieldName = "ri_mmnumdoc"
        Me.ri_mmnumdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_mmnumdoc.Name = "ri_mmnumdoc"
        Me.ri_mmnumdoc.NTSRepositoryComboBox = Nothing
        Me.ri_mmnumdoc.NTSRepositoryItemCheck = Nothing
        Me.ri_mmnumdoc.NTSRepositoryItemMemo = Nothing
        Me.ri_mmnumdoc.NTSRepositoryItemText = Nothing
        Me.ri_mmnumdoc.OptionsColumn.AllowEdit = False
        Me.ri_mmnumdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_mmnumdoc.OptionsColumn.ReadOnly = True
        Me.ri_mmnumdoc.OptionsFilter.AllowFilter = False
        Me.ri_mmnumdoc.Visible = True
        Me.ri_mmnumdoc.VisibleIndex = 35
        '
        'ri_mmriga
        '
        Me.ri_mmriga.AppearanceCell.Options.UseBackColor = True
        Me.ri_mmriga.AppearanceCell.Options.UseTextOptions = True
        Me.ri_mmriga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_mmriga.Caption = "Riga scarico"
        Me.ri_mmriga.Enabled = False
        Me.ri_mmriga.FieldName = "ri_mmriga"
        Me.ri_mmriga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_mmriga.Name = "ri_mmriga"
        Me.ri_mmriga.NTSRepositoryComboBox = Nothing
        Me.ri_mmriga.NTSRepositoryItemCheck = Nothing
        Me.ri_mmriga.NTSRepositoryItemMemo = Nothing
        Me.ri_mmriga.NTSRepositoryItemText = Nothing
        Me.ri_mmriga.OptionsColumn.AllowEdit = False
        Me.ri_mmriga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_mmriga.OptionsColumn.ReadOnly = True
        Me.ri_mmriga.OptionsFilter.AllowFilter = False
        Me.ri_mmriga.Visible = True
        Me.ri_mmriga.VisibleIndex = 36
        '
        'ri_codattp
        '
        Me.ri_codattp.AppearanceCell.Options.UseBackColor = True
        Me.ri_codattp.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codattp.Enabled = False
        Me.ri_codattp.FieldName = "ri_codattp"
        Me.ri_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codattp.Name = "ri_codattp"
        Me.ri_codattp.NTSRepositoryComboBox = Nothing
        Me.ri_codattp.NTSRepositoryItemCheck = Nothing
        Me.ri_codattp.NTSRepositoryItemMemo = Nothing
        Me.ri_codattp.NTSRepositoryItemText = Nothing
        Me.ri_codattp.OptionsColumn.AllowEdit = False
        Me.ri_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codattp.OptionsColumn.ReadOnly = True
        Me.ri_codattp.OptionsFilter.AllowFilter = False
        '
        'ri_opnome
        '
        Me.ri_opnome.AppearanceCell.Options.UseBackColor = True
        Me.ri_opnome.AppearanceCell.Options.UseTextOptions = True
        Me.ri_opnome.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_opnome.Enabled = False
        Me.ri_opnome.FieldName = "ri_opnome"
        Me.ri_opnome.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_opnome.Name = "ri_opnome"
        Me.ri_opnome.NTSRepositoryComboBox = Nothing
        Me.ri_opnome.NTSRepositoryItemCheck = Nothing
        Me.ri_opnome.NTSRepositoryItemMemo = Nothing
        Me.ri_opnome.NTSRepositoryItemText = Nothing
        Me.ri_opnome.OptionsColumn.AllowEdit = False
        Me.ri_opnome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_opnome.OptionsColumn.ReadOnly = True
        Me.ri_opnome.OptionsFilter.AllowFilter = False
        '
        'ri_libstr1
        '
        Me.ri_libstr1.AppearanceCell.Options.UseBackColor = True
        Me.ri_libstr1.AppearanceCell.Options.UseTextOptions = True
        Me.ri_libstr1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_libstr1.Enabled = False
        Me.ri_libstr1.FieldName = "ri_libstr1"
        Me.ri_libstr1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_libstr1.Name = "ri_libstr1"
        Me.ri_libstr1.NTSRepositoryComboBox = Nothing
        Me.ri_libstr1.NTSRepositoryItemCheck = Nothing
        Me.ri_libstr1.NTSRepositoryItemMemo = Nothing
        Me.ri_libstr1.NTSRepositoryItemText = Nothing
        Me.ri_libstr1.OptionsColumn.AllowEdit = False
        Me.ri_libstr1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_libstr1.OptionsColumn.ReadOnly = True
        Me.ri_libstr1.OptionsFilter.AllowFilter = False
        '
        'ri_libint1
        '
        Me.ri_libint1.AppearanceCell.Options.UseBackColor = True
        Me.ri_libint1.AppearanceCell.Options.UseTextOptions = True
        Me.ri_libint1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_libint1.Enabled = False
        Me.ri_libint1.FieldName = "ri_libint1"
        Me.ri_libint1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_libint1.Name = "ri_libint1"
        Me.ri_libint1.NTSRepositoryComboBox = Nothing
        Me.ri_libint1.NTSRepositoryItemCheck = Nothing
        Me.ri_libint1.NTSRepositoryItemMemo = Nothing
        Me.ri_libint1.NTSRepositoryItemText = Nothing
        Me.ri_libint1.OptionsColumn.AllowEdit = False
        Me.ri_libint1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_libint1.OptionsColumn.ReadOnly = True
        Me.ri_libint1.OptionsFilter.AllowFilter = False
        '
        'ri_codattc
        '
        Me.ri_codattc.AppearanceCell.Options.UseBackColor = True
        Me.ri_codattc.AppearanceCell.Options.UseTextOptions = True
        Me.ri_codattc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_codattc.Caption = "ID attività eseguita"
        Me.ri_codattc.Enabled = False
        Me.ri_codattc.FieldName = "ri_codattc"
        Me.ri_codattc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_codattc.Name = "ri_codattc"
        Me.ri_codattc.NTSRepositoryComboBox = Nothing
        Me.ri_codattc.NTSRepositoryItemCheck = Nothing
        Me.ri_codattc.NTSRepositoryItemMemo = Nothing
        Me.ri_codattc.NTSRepositoryItemText = Nothing
        Me.ri_codattc.OptionsColumn.AllowEdit = False
        Me.ri_codattc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_codattc.OptionsColumn.ReadOnly = True
        Me.ri_codattc.OptionsFilter.AllowFilter = False
        Me.ri_codattc.Visible = True
        Me.ri_codattc.VisibleIndex = 37
        '
        'ri_scont1
        '
        Me.ri_scont1.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont1.Caption = "Sconto 1"
        Me.ri_scont1.Enabled = True
        Me.ri_scont1.FieldName = "ri_scont1"
        Me.ri_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont1.Name = "ri_scont1"
        Me.ri_scont1.NTSRepositoryComboBox = Nothing
        Me.ri_scont1.NTSRepositoryItemCheck = Nothing
        Me.ri_scont1.NTSRepositoryItemMemo = Nothing
        Me.ri_scont1.NTSRepositoryItemText = Nothing
        Me.ri_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont1.OptionsFilter.AllowFilter = False
        '
        'ri_scont2
        '
        Me.ri_scont2.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont2.Caption = "Sconto 2"
        Me.ri_scont2.Enabled = True
        Me.ri_scont2.FieldName = "ri_scont2"
        Me.ri_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont2.Name = "ri_scont2"
        Me.ri_scont2.NTSRepositoryComboBox = Nothing
        Me.ri_scont2.NTSRepositoryItemCheck = Nothing
        Me.ri_scont2.NTSRepositoryItemMemo = Nothing
        Me.ri_scont2.NTSRepositoryItemText = Nothing
        Me.ri_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont2.OptionsFilter.AllowFilter = False
        '
        'ri_scont3
        '
        Me.ri_scont3.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont3.Caption = "Sconto 3"
        Me.ri_scont3.Enabled = True
        Me.ri_scont3.FieldName = "ri_scont3"
        Me.ri_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont3.Name = "ri_scont3"
        Me.ri_scont3.NTSRepositoryComboBox = Nothing
        Me.ri_scont3.NTSRepositoryItemCheck = Nothing
        Me.ri_scont3.NTSRepositoryItemMemo = Nothing
        Me.ri_scont3.NTSRepositoryItemText = Nothing
        Me.ri_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont3.OptionsFilter.AllowFilter = False
        '
        'ri_scont4
        '
        Me.ri_scont4.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont4.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont4.Caption = "Sconto 4"
        Me.ri_scont4.Enabled = True
        Me.ri_scont4.FieldName = "ri_scont4"
        Me.ri_scont4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont4.Name = "ri_scont4"
        Me.ri_scont4.NTSRepositoryComboBox = Nothing
        Me.ri_scont4.NTSRepositoryItemCheck = Nothing
        Me.ri_scont4.NTSRepositoryItemMemo = Nothing
        Me.ri_scont4.NTSRepositoryItemText = Nothing
        Me.ri_scont4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont4.OptionsFilter.AllowFilter = False
        '
        'ri_scont5
        '
        Me.ri_scont5.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont5.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont5.Caption = "Sconto 5"
        Me.ri_scont5.Enabled = True
        Me.ri_scont5.FieldName = "ri_scont5"
        Me.ri_scont5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont5.Name = "ri_scont5"
        Me.ri_scont5.NTSRepositoryComboBox = Nothing
        Me.ri_scont5.NTSRepositoryItemCheck = Nothing
        Me.ri_scont5.NTSRepositoryItemMemo = Nothing
        Me.ri_scont5.NTSRepositoryItemText = Nothing
        Me.ri_scont5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont5.OptionsFilter.AllowFilter = False
        '
        'ri_scont6
        '
        Me.ri_scont6.AppearanceCell.Options.UseBackColor = True
        Me.ri_scont6.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scont6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scont6.Caption = "Sconto 6"
        Me.ri_scont6.Enabled = True
        Me.ri_scont6.FieldName = "ri_scont6"
        Me.ri_scont6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scont6.Name = "ri_scont6"
        Me.ri_scont6.NTSRepositoryComboBox = Nothing
        Me.ri_scont6.NTSRepositoryItemCheck = Nothing
        Me.ri_scont6.NTSRepositoryItemMemo = Nothing
        Me.ri_scont6.NTSRepositoryItemText = Nothing
        Me.ri_scont6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scont6.OptionsFilter.AllowFilter = False
        '
        'ri_scontfa1
        '
        Me.ri_scontfa1.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa1.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa1.Caption = "Sconto fatt. 1"
        Me.ri_scontfa1.Enabled = True
        Me.ri_scontfa1.FieldName = "ri_scontfa1"
        Me.ri_scontfa1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa1.Name = "ri_scontfa1"
        Me.ri_scontfa1.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa1.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa1.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa1.NTSRepositoryItemText = Nothing
        Me.ri_scontfa1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa1.OptionsFilter.AllowFilter = False
        Me.ri_scontfa1.Visible = True
        Me.ri_scontfa1.VisibleIndex = 38
        '
        'ri_scontfa2
        '
        Me.ri_scontfa2.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa2.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa2.Caption = "Sconto fatt. 2"
        Me.ri_scontfa2.Enabled = True
        Me.ri_scontfa2.FieldName = "ri_scontfa2"
        Me.ri_scontfa2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa2.Name = "ri_scontfa2"
        Me.ri_scontfa2.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa2.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa2.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa2.NTSRepositoryItemText = Nothing
        Me.ri_scontfa2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa2.OptionsFilter.AllowFilter = False
        Me.ri_scontfa2.Visible = True
        Me.ri_scontfa2.VisibleIndex = 39
        '
        'ri_scontfa3
        '
        Me.ri_scontfa3.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa3.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa3.Caption = "Sconto fatt. 3"
        Me.ri_scontfa3.Enabled = True
        Me.ri_scontfa3.FieldName = "ri_scontfa3"
        Me.ri_scontfa3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa3.Name = "ri_scontfa3"
        Me.ri_scontfa3.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa3.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa3.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa3.NTSRepositoryItemText = Nothing
        Me.ri_scontfa3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa3.OptionsFilter.AllowFilter = False
        Me.ri_scontfa3.Visible = True
        Me.ri_scontfa3.VisibleIndex = 40
        '
        'ri_scontfa4
        '
        Me.ri_scontfa4.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa4.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa4.Caption = "Sconto fatt. 4"
        Me.ri_scontfa4.Enabled = True
        Me.ri_scontfa4.FieldName = "ri_scontfa4"
        Me.ri_scontfa4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa4.Name = "ri_scontfa4"
        Me.ri_scontfa4.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa4.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa4.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa4.NTSRepositoryItemText = Nothing
        Me.ri_scontfa4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa4.OptionsFilter.AllowFilter = False
        Me.ri_scontfa4.Visible = True
        Me.ri_scontfa4.VisibleIndex = 41
        '
        'ri_scontfa5
        '
        Me.ri_scontfa5.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa5.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa5.Caption = "Sconto fatt. 5"
        Me.ri_scontfa5.Enabled = True
        Me.ri_scontfa5.FieldName = "ri_scontfa5"
        Me.ri_scontfa5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa5.Name = "ri_scontfa5"
        Me.ri_scontfa5.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa5.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa5.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa5.NTSRepositoryItemText = Nothing
        Me.ri_scontfa5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa5.OptionsFilter.AllowFilter = False
        Me.ri_scontfa5.Visible = True
        Me.ri_scontfa5.VisibleIndex = 42
        '
        'ri_scontfa6
        '
        Me.ri_scontfa6.AppearanceCell.Options.UseBackColor = True
        Me.ri_scontfa6.AppearanceCell.Options.UseTextOptions = True
        Me.ri_scontfa6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_scontfa6.Caption = "Sconto fatt. 6"
        Me.ri_scontfa6.Enabled = True
        Me.ri_scontfa6.FieldName = "ri_scontfa6"
        Me.ri_scontfa6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_scontfa6.Name = "ri_scontfa6"
        Me.ri_scontfa6.NTSRepositoryComboBox = Nothing
        Me.ri_scontfa6.NTSRepositoryItemCheck = Nothing
        Me.ri_scontfa6.NTSRepositoryItemMemo = Nothing
        Me.ri_scontfa6.NTSRepositoryItemText = Nothing
        Me.ri_scontfa6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_scontfa6.OptionsFilter.AllowFilter = False
        Me.ri_scontfa6.Visible = True
        Me.ri_scontfa6.VisibleIndex = 43
        '
        'ri_contropco
        '
        Me.ri_contropco.AppearanceCell.Options.UseBackColor = True
        Me.ri_contropco.AppearanceCell.Options.UseTextOptions = True
        Me.ri_contropco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ri_contropco.Caption = "Controp. costro-scarico"
        Me.ri_contropco.Enabled = True
        Me.ri_contropco.FieldName = "ri_contropco"
        Me.ri_contropco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ri_contropco.Name = "ri_contropco"
        Me.ri_contropco.NTSRepositoryComboBox = Nothing
        Me.ri_contropco.NTSRepositoryItemCheck = Nothing
        Me.ri_contropco.NTSRepositoryItemMemo = Nothing
        Me.ri_contropco.NTSRepositoryItemText = Nothing
        Me.ri_contropco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ri_contropco.OptionsFilter.AllowFilter = False
        Me.ri_contropco.Visible = True
        Me.ri_contropco.VisibleIndex = 44
        '
        'xx_contropco
        '
        Me.xx_contropco.AppearanceCell.Options.UseBackColor = True
        Me.xx_contropco.AppearanceCell.Options.UseTextOptions = True
        Me.xx_contropco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_contropco.Caption = "Descr. controp. costo-scarico"
        Me.xx_contropco.Enabled = False
        Me.xx_contropco.FieldName = "xx_contropco"
        Me.xx_contropco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_contropco.Name = "xx_contropco"
        Me.xx_contropco.NTSRepositoryComboBox = Nothing
        Me.xx_contropco.NTSRepositoryItemCheck = Nothing
        Me.xx_contropco.NTSRepositoryItemMemo = Nothing

    End Sub

End Class
