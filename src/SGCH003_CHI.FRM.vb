Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

#Region " Codice generato dalla Progettazione Windows Form "

    Private Sub InitializeComponentPart2()
		'
		'xx_indir
		'
		Me.xx_indir.NTSRepositoryComboBox = Nothing
		Me.xx_indir.NTSRepositoryItemCheck = Nothing
		Me.xx_indir.NTSRepositoryItemMemo = Nothing
		Me.xx_indir.NTSRepositoryItemText = Nothing
		Me.xx_indir.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.xx_indir.OptionsFilter.AllowFilter = False
		Me.xx_indir.Visible = True
		Me.xx_indir.VisibleIndex = 5
		'
		'xx_desprob
		'
		Me.xx_desprob.AppearanceCell.Options.UseBackColor = True
		Me.xx_desprob.AppearanceCell.Options.UseTextOptions = True
		Me.xx_desprob.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.xx_desprob.Caption = "Problema"
		Me.xx_desprob.Enabled = True
		Me.xx_desprob.FieldName = "xx_desprob"
		Me.xx_desprob.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.xx_desprob.Name = "xx_desprob"
		Me.xx_desprob.NTSRepositoryComboBox = Nothing
		Me.xx_desprob.NTSRepositoryItemCheck = Nothing
		Me.xx_desprob.NTSRepositoryItemMemo = Nothing
		Me.xx_desprob.NTSRepositoryItemText = Nothing
		Me.xx_desprob.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.xx_desprob.OptionsFilter.AllowFilter = False
		Me.xx_desprob.Visible = True
		Me.xx_desprob.VisibleIndex = 6
		'
		'op_status
		'
		Me.op_status.AppearanceCell.Options.UseBackColor = True
		Me.op_status.AppearanceCell.Options.UseTextOptions = True
		Me.op_status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_status.Caption = "Status"
		Me.op_status.Enabled = True
		Me.op_status.FieldName = "op_status"
		Me.op_status.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_status.Name = "op_status"
		Me.op_status.NTSRepositoryComboBox = Nothing
		Me.op_status.NTSRepositoryItemCheck = Nothing
		Me.op_status.NTSRepositoryItemMemo = Nothing
		Me.op_status.NTSRepositoryItemText = Nothing
		Me.op_status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_status.OptionsFilter.AllowFilter = False
		Me.op_status.Visible = True
		Me.op_status.VisibleIndex = 7
		'
		'xx_telef
		'
		Me.xx_telef.AppearanceCell.Options.UseBackColor = True
		Me.xx_telef.AppearanceCell.Options.UseTextOptions = True
		Me.xx_telef.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.xx_telef.Caption = "Telefono"
		Me.xx_telef.Enabled = True
		Me.xx_telef.FieldName = "xx_telef"
		Me.xx_telef.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.xx_telef.Name = "xx_telef"
		Me.xx_telef.NTSRepositoryComboBox = Nothing
		Me.xx_telef.NTSRepositoryItemCheck = Nothing
		Me.xx_telef.NTSRepositoryItemMemo = Nothing
		Me.xx_telef.NTSRepositoryItemText = Nothing
		Me.xx_telef.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.xx_telef.OptionsFilter.AllowFilter = False
		Me.xx_telef.Visible = True
		Me.xx_telef.VisibleIndex = 8
		'
		'op_codart
		'
		Me.op_codart.AppearanceCell.Options.UseBackColor = True
		Me.op_codart.AppearanceCell.Options.UseTextOptions = True
		Me.op_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_codart.Caption = "Modello"
		Me.op_codart.Enabled = True
		Me.op_codart.FieldName = "op_codart"
		Me.op_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_codart.Name = "op_codart"
		Me.op_codart.NTSRepositoryComboBox = Nothing
		Me.op_codart.NTSRepositoryItemCheck = Nothing
		Me.op_codart.NTSRepositoryItemMemo = Nothing
		Me.op_codart.NTSRepositoryItemText = Nothing
		Me.op_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_codart.OptionsFilter.AllowFilter = False
		Me.op_codart.Visible = True
		Me.op_codart.VisibleIndex = 9
		'
		'op_matric1
		'
		Me.op_matric1.AppearanceCell.Options.UseBackColor = True
		Me.op_matric1.AppearanceCell.Options.UseTextOptions = True
		Me.op_matric1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.op_matric1.Caption = "Matricola"
		Me.op_matric1.Enabled = True
		Me.op_matric1.FieldName = "op_matric1"
		Me.op_matric1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.op_matric1.Name = "op_matric1"
		Me.op_matric1.NTSRepositoryComboBox = Nothing
		Me.op_matric1.NTSRepositoryItemCheck = Nothing
		Me.op_matric1.NTSRepositoryItemMemo = Nothing
		Me.op_matric1.NTSRepositoryItemText = Nothing
		Me.op_matric1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.op_matric1.OptionsFilter.AllowFilter = False
		Me.op_matric1.Visible = True
		Me.op_matric1.VisibleIndex = 10
		'
		'pnPulsantiTab1
		'
		Me.pnPulsantiTab1.AllowDrop = True
		Me.pnPulsantiTab1.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnPulsantiTab1.Appearance.Options.UseBackColor = True
		Me.pnPulsantiTab1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnPulsantiTab1.Controls.Add(Me.cmdLocalizzaEx)
		Me.pnPulsantiTab1.Controls.Add(Me.cmdStatusChiamata)
		Me.pnPulsantiTab1.Controls.Add(Me.cmdNoteChiamata)
		Me.pnPulsantiTab1.Controls.Add(Me.cmdEvadiChiamata)
		Me.pnPulsantiTab1.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnPulsantiTab1.Dock = System.Windows.Forms.DockStyle.Right
		Me.pnPulsantiTab1.Location = New System.Drawing.Point(581, 0)
		Me.pnPulsantiTab1.Name = "pnPulsantiTab1"
		Me.pnPulsantiTab1.NTSActiveTrasparency = True
		Me.pnPulsantiTab1.Size = New System.Drawing.Size(150, 445)
		Me.pnPulsantiTab1.TabIndex = 130
		'
		'cmdLocalizzaEx
		'
		Me.cmdLocalizzaEx.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdLocalizzaEx.Appearance.Options.UseFont = True
		Me.cmdLocalizzaEx.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.cmdLocalizzaEx.ImagePath = ""
		Me.cmdLocalizzaEx.ImageText = ""
		Me.cmdLocalizzaEx.Location = New System.Drawing.Point(0, 417)
		Me.cmdLocalizzaEx.Name = "cmdLocalizzaEx"
		Me.cmdLocalizzaEx.NTSContextMenu = Nothing
		Me.cmdLocalizzaEx.Size = New System.Drawing.Size(150, 28)
		Me.cmdLocalizzaEx.TabIndex = 123
		Me.cmdLocalizzaEx.Text = "LOCALIZZA"
		'
		'cmdStatusChiamata
		'
		Me.cmdStatusChiamata.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdStatusChiamata.Appearance.Options.UseFont = True
		Me.cmdStatusChiamata.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmdStatusChiamata.ImagePath = ""
		Me.cmdStatusChiamata.ImageText = ""
		Me.cmdStatusChiamata.Location = New System.Drawing.Point(0, 56)
		Me.cmdStatusChiamata.Name = "cmdStatusChiamata"
		Me.cmdStatusChiamata.NTSContextMenu = Nothing
		Me.cmdStatusChiamata.Size = New System.Drawing.Size(150, 28)
		Me.cmdStatusChiamata.TabIndex = 122
		Me.cmdStatusChiamata.Text = "ASSEGNA STATUS"
		'
		'cmdNoteChiamata
		'
		Me.cmdNoteChiamata.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdNoteChiamata.Appearance.Options.UseFont = True
		Me.cmdNoteChiamata.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmdNoteChiamata.ImagePath = ""
		Me.cmdNoteChiamata.ImageText = ""
		Me.cmdNoteChiamata.Location = New System.Drawing.Point(0, 28)
		Me.cmdNoteChiamata.Name = "cmdNoteChiamata"
		Me.cmdNoteChiamata.NTSContextMenu = Nothing
		Me.cmdNoteChiamata.Size = New System.Drawing.Size(150, 28)
		Me.cmdNoteChiamata.TabIndex = 120
		Me.cmdNoteChiamata.Text = "NOTE"
		'
		'cmdEvadiChiamata
		'
		Me.cmdEvadiChiamata.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdEvadiChiamata.Appearance.Options.UseFont = True
		Me.cmdEvadiChiamata.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmdEvadiChiamata.ImagePath = ""
		Me.cmdEvadiChiamata.ImageText = ""
		Me.cmdEvadiChiamata.Location = New System.Drawing.Point(0, 0)
		Me.cmdEvadiChiamata.Name = "cmdEvadiChiamata"
		Me.cmdEvadiChiamata.NTSContextMenu = Nothing
		Me.cmdEvadiChiamata.Size = New System.Drawing.Size(150, 28)
		Me.cmdEvadiChiamata.TabIndex = 119
		Me.cmdEvadiChiamata.Text = "EVADI"
		'
		'pnTab2
		'
		Me.pnTab2.AllowDrop = True
		Me.pnTab2.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnTab2.Appearance.Options.UseBackColor = True
		Me.pnTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnTab2.Controls.Add(Me.grAttprevc)
		Me.pnTab2.Controls.Add(Me.pnPulsantiTab2)
		Me.pnTab2.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnTab2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnTab2.Location = New System.Drawing.Point(0, 30)
		Me.pnTab2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnTab2.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnTab2.Name = "pnTab2"
		Me.pnTab2.NTSActiveTrasparency = True
		Me.pnTab2.Size = New System.Drawing.Size(731, 445)
		Me.pnTab2.TabIndex = 92
		Me.pnTab2.Text = "NtsPanel1"
		'
		'grAttprevc
		'
		Me.grAttprevc.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grAttprevc.EmbeddedNavigator.Name = ""
		Me.grAttprevc.Location = New System.Drawing.Point(0, 0)
		Me.grAttprevc.MainView = Me.grvAttprevc
		Me.grAttprevc.Name = "grAttprevc"
		Me.grAttprevc.Size = New System.Drawing.Size(581, 445)
		Me.grAttprevc.TabIndex = 132
		Me.grAttprevc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvAttprevc})
		'
		'grvAttprevc
		'
		Me.grvAttprevc.ActiveFilterEnabled = False
		Me.grvAttprevc.Appearance.FocusedCell.BackColor = System.Drawing.Color.FloralWhite
		Me.grvAttprevc.Appearance.FocusedCell.Options.UseBackColor = True
		Me.grvAttprevc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ap_codchia, Me.ap_dataprev, Me.ap_oraprev, Me.ap_oggetto, Me.ap_luogo, Me.ap_note, Me.ap_codattp})
		Me.grvAttprevc.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
		Me.grvAttprevc.Enabled = True
		Me.grvAttprevc.GridControl = Me.grAttprevc
		Me.grvAttprevc.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
		Me.grvAttprevc.MinRowHeight = 14
		Me.grvAttprevc.Name = "grvAttprevc"
		Me.grvAttprevc.NTSAllowDelete = True
		Me.grvAttprevc.NTSAllowInsert = True
		Me.grvAttprevc.NTSAllowUpdate = True
		Me.grvAttprevc.NTSMenuContext = Nothing
		Me.grvAttprevc.OptionsCustomization.AllowRowSizing = True
		Me.grvAttprevc.OptionsFilter.AllowFilterEditor = False
		Me.grvAttprevc.OptionsNavigation.EnterMoveNextColumn = True
		Me.grvAttprevc.OptionsNavigation.UseTabKey = False
		Me.grvAttprevc.OptionsSelection.EnableAppearanceFocusedRow = False
		Me.grvAttprevc.OptionsView.ColumnAutoWidth = False
		Me.grvAttprevc.OptionsView.EnableAppearanceEvenRow = True
		Me.grvAttprevc.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.grvAttprevc.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
		Me.grvAttprevc.OptionsView.ShowGroupPanel = False
		Me.grvAttprevc.RowHeight = 16
		'
		'ap_codchia
		'
		Me.ap_codchia.AppearanceCell.Options.UseBackColor = True
		Me.ap_codchia.AppearanceCell.Options.UseTextOptions = True
		Me.ap_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_codchia.Caption = "ap_codchia"
		Me.ap_codchia.Enabled = False
		Me.ap_codchia.FieldName = "ap_codchia"
		Me.ap_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_codchia.Name = "ap_codchia"
		Me.ap_codchia.NTSRepositoryComboBox = Nothing
		Me.ap_codchia.NTSRepositoryItemCheck = Nothing
		Me.ap_codchia.NTSRepositoryItemMemo = Nothing
		Me.ap_codchia.NTSRepositoryItemText = Nothing
		Me.ap_codchia.OptionsColumn.AllowEdit = False
		Me.ap_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_codchia.OptionsColumn.ReadOnly = True
		Me.ap_codchia.OptionsFilter.AllowFilter = False
		Me.ap_codchia.Width = 178
		'
		'ap_dataprev
		'
		Me.ap_dataprev.AppearanceCell.Options.UseBackColor = True
		Me.ap_dataprev.AppearanceCell.Options.UseTextOptions = True
		Me.ap_dataprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_dataprev.Caption = "Data"
		Me.ap_dataprev.Enabled = True
		Me.ap_dataprev.FieldName = "ap_dataprev"
		Me.ap_dataprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_dataprev.Name = "ap_dataprev"
		Me.ap_dataprev.NTSRepositoryComboBox = Nothing
		Me.ap_dataprev.NTSRepositoryItemCheck = Nothing
		Me.ap_dataprev.NTSRepositoryItemMemo = Nothing
		Me.ap_dataprev.NTSRepositoryItemText = Nothing
		Me.ap_dataprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_dataprev.OptionsFilter.AllowFilter = False
		Me.ap_dataprev.Visible = True
		Me.ap_dataprev.VisibleIndex = 0
		Me.ap_dataprev.Width = 49
		'
		'ap_oraprev
		'
		Me.ap_oraprev.AppearanceCell.Options.UseBackColor = True
		Me.ap_oraprev.AppearanceCell.Options.UseTextOptions = True
		Me.ap_oraprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_oraprev.Caption = "Ora"
		Me.ap_oraprev.Enabled = True
		Me.ap_oraprev.FieldName = "ap_oraprev"
		Me.ap_oraprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_oraprev.Name = "ap_oraprev"
		Me.ap_oraprev.NTSRepositoryComboBox = Nothing
		Me.ap_oraprev.NTSRepositoryItemCheck = Nothing
		Me.ap_oraprev.NTSRepositoryItemMemo = Nothing
		Me.ap_oraprev.NTSRepositoryItemText = Nothing
		Me.ap_oraprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_oraprev.OptionsFilter.AllowFilter = False
		Me.ap_oraprev.Visible = True
		Me.ap_oraprev.VisibleIndex = 1
		'
		'ap_oggetto
		'
		Me.ap_oggetto.AppearanceCell.Options.UseBackColor = True
		Me.ap_oggetto.AppearanceCell.Options.UseTextOptions = True
		Me.ap_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_oggetto.Caption = "Oggetto"
		Me.ap_oggetto.Enabled = True
		Me.ap_oggetto.FieldName = "ap_oggetto"
		Me.ap_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_oggetto.Name = "ap_oggetto"
		Me.ap_oggetto.NTSRepositoryComboBox = Nothing
		Me.ap_oggetto.NTSRepositoryItemCheck = Nothing
		Me.ap_oggetto.NTSRepositoryItemMemo = Nothing
		Me.ap_oggetto.NTSRepositoryItemText = Nothing
		Me.ap_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_oggetto.OptionsFilter.AllowFilter = False
		Me.ap_oggetto.Visible = True
		Me.ap_oggetto.VisibleIndex = 2
		Me.ap_oggetto.Width = 188
		'
		'ap_luogo
		'
		Me.ap_luogo.AppearanceCell.Options.UseBackColor = True
		Me.ap_luogo.AppearanceCell.Options.UseTextOptions = True
		Me.ap_luogo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_luogo.Caption = "Luogo"
		Me.ap_luogo.Enabled = True
		Me.ap_luogo.FieldName = "ap_luogo"
		Me.ap_luogo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_luogo.Name = "ap_luogo"
		Me.ap_luogo.NTSRepositoryComboBox = Nothing
		Me.ap_luogo.NTSRepositoryItemCheck = Nothing
		Me.ap_luogo.NTSRepositoryItemMemo = Nothing
		Me.ap_luogo.NTSRepositoryItemText = Nothing
		Me.ap_luogo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_luogo.OptionsFilter.AllowFilter = False
		Me.ap_luogo.Visible = True
		Me.ap_luogo.VisibleIndex = 3
		Me.ap_luogo.Width = 211
		'
		'ap_note
		'
		Me.ap_note.AppearanceCell.Options.UseBackColor = True
		Me.ap_note.AppearanceCell.Options.UseTextOptions = True
		Me.ap_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.ap_note.Enabled = True
		Me.ap_note.FieldName = "ap_note"
		Me.ap_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.ap_note.Name = "ap_note"
		Me.ap_note.NTSRepositoryComboBox = Nothing
		Me.ap_note.NTSRepositoryItemCheck = Nothing
		Me.ap_note.NTSRepositoryItemMemo = Nothing
		Me.ap_note.NTSRepositoryItemText = Nothing
		Me.ap_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.ap_note.OptionsFilter.AllowFilter = False
		'
		'ap_codattp
		'
		Me.ap_codattp.AppearanceCell.Options.UseBackColor = True
		Me.ap_codattp.AppearanceCell.Options.UseTextOptions = True
		Me.ap_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
		'
		'pnPulsantiTab2
		'
		Me.pnPulsantiTab2.AllowDrop = True
		Me.pnPulsantiTab2.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnPulsantiTab2.Appearance.Options.UseBackColor = True
		Me.pnPulsantiTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnPulsantiTab2.Controls.Add(Me.cmdNoteAttprevc)
		Me.pnPulsantiTab2.Controls.Add(Me.cmdEvadiAttprevc)
		Me.pnPulsantiTab2.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnPulsantiTab2.Dock = System.Windows.Forms.DockStyle.Right
		Me.pnPulsantiTab2.Location = New System.Drawing.Point(581, 0)
		Me.pnPulsantiTab2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.pnPulsantiTab2.LookAndFeel.UseDefaultLookAndFeel = False
		Me.pnPulsantiTab2.Name = "pnPulsantiTab2"
		Me.pnPulsantiTab2.NTSActiveTrasparency = True
		Me.pnPulsantiTab2.Size = New System.Drawing.Size(150, 445)
		Me.pnPulsantiTab2.TabIndex = 131
		'
		'cmdNoteAttprevc
		'
		Me.cmdNoteAttprevc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdNoteAttprevc.Appearance.Options.UseFont = True
		Me.cmdNoteAttprevc.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmdNoteAttprevc.ImagePath = ""
		Me.cmdNoteAttprevc.ImageText = ""
		Me.cmdNoteAttprevc.Location = New System.Drawing.Point(0, 28)
		Me.cmdNoteAttprevc.Name = "cmdNoteAttprevc"
		Me.cmdNoteAttprevc.NTSContextMenu = Nothing
		Me.cmdNoteAttprevc.Size = New System.Drawing.Size(150, 28)
		Me.cmdNoteAttprevc.TabIndex = 120
		Me.cmdNoteAttprevc.Text = "NOTE"
		'
		'cmdEvadiAttprevc
		'
		Me.cmdEvadiAttprevc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.cmdEvadiAttprevc.Appearance.Options.UseFont = True
		Me.cmdEvadiAttprevc.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmdEvadiAttprevc.ImagePath = ""
		Me.cmdEvadiAttprevc.ImageText = ""
		Me.cmdEvadiAttprevc.Location = New System.Drawing.Point(0, 0)
		Me.cmdEvadiAttprevc.Name = "cmdEvadiAttprevc"
		Me.cmdEvadiAttprevc.NTSContextMenu = Nothing
		Me.cmdEvadiAttprevc.Size = New System.Drawing.Size(150, 28)
		Me.cmdEvadiAttprevc.TabIndex = 119
		Me.cmdEvadiAttprevc.Text = "EVADI"
		'
		'pnTab3
		'
		Me.pnTab3.AllowDrop = True
		Me.pnTab3.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnTab3.Appearance.Options.UseBackColor = True
		Me.pnTab3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnTab3.Controls.Add(Me.pnTastieraIPad3)
		Me.pnTab3.Controls.Add(Me.pnTab3Top)
		Me.pnTab3.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnTab3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnTab3.Location = New System.Drawing.Point(0, 30)
		Me.pnTab3.Name = "pnTab3"
		Me.pnTab3.NTSActiveTrasparency = True
		Me.pnTab3.Size = New System.Drawing.Size(731, 445)
		Me.pnTab3.TabIndex = 93
		Me.pnTab3.Text = "NtsPanel2"
		'
		'pnTastieraIPad3
		'
		Me.pnTastieraIPad3.AllowDrop = True
		Me.pnTastieraIPad3.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnTastieraIPad3.Appearance.Options.UseBackColor = True
		Me.pnTastieraIPad3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnTastieraIPad3.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnTastieraIPad3.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnTastieraIPad3.Location = New System.Drawing.Point(0, 225)
		Me.pnTastieraIPad3.Name = "pnTastieraIPad3"
		Me.pnTastieraIPad3.NTSActiveTrasparency = True
		Me.pnTastieraIPad3.Size = New System.Drawing.Size(731, 220)
		Me.pnTastieraIPad3.TabIndex = 148
		'
		'pnTab3Top
		'
		Me.pnTab3Top.AllowDrop = True
		Me.pnTab3Top.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.pnTab3Top.Appearance.Options.UseBackColor = True
		Me.pnTab3Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
		Me.pnTab3Top.Controls.Add(Me.grAttconscd)
		Me.pnTab3Top.Controls.Add(Me.pnTab3Note)
		Me.pnTab3Top.Controls.Add(Me.pnPulsantiTab3)
		Me.pnTab3Top.Cursor = System.Windows.Forms.Cursors.Default
		Me.pnTab3Top.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnTab3Top.Location = New System.Drawing.Point(0, 0)
		Me.pnTab3Top.Name = "pnTab3Top"
		Me.pnTab3Top.NTSActiveTrasparency = True
		Me.pnTab3Top.Size = New System.Drawing.Size(731, 225)
		Me.pnTab3Top.TabIndex = 149
		'
		'grAttconscd
		'
		Me.grAttconscd.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grAttconscd.EmbeddedNavigator.Name = ""
		Me.grAttconscd.Location = New System.Drawing.Point(0, 48)
		Me.grAttconscd.MainView = Me.grvAttconscd
		Me.grAttconscd.Name = "grAttconscd"
		Me.grAttconscd.Size = New System.Drawing.Size(551, 177)
		Me.grAttconscd.TabIndex = 135
		Me.grAttconscd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvAttconscd})
		'
		'grvAttconscd
		'
		Me.grvAttconscd.ActiveFilterEnabled = False
		Me.grvAttconscd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.acd_codattp, Me.acd_rigap, Me.acd_codattc, Me.acd_riga, Me.acd_tiporiga, Me.acd_tipoadde, Me.xxx_quant, Me.acd_prezzo, Me.acd_valore, Me.xxx_quantfa, Me.acd_prezzofa, Me.acd_valorefa, Me.apd_contoca, Me.xx_apdcontoca, Me.apd_codlavo, Me.xx_apdcodlavo, Me.apd_codart, Me.xx_apdcodart, Me.acd_paprogr, Me.acd_quant, Me.acd_quantfa})
		Me.grvAttconscd.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
		Me.grvAttconscd.Enabled = True
		Me.grvAttconscd.GridControl = Me.grAttconscd
		Me.grvAttconscd.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
		Me.grvAttconscd.MinRowHeight = 14
		Me.grvAttconscd.Name = "grvAttconscd"
		Me.grvAttconscd.NTSAllowDelete = True
		Me.grvAttconscd.NTSAllowInsert = True
		Me.grvAttconscd.NTSAllowUpdate = True
		Me.grvAttconscd.NTSMenuContext = Nothing
		Me.grvAttconscd.OptionsCustomization.AllowRowSizing = True
		Me.grvAttconscd.OptionsFilter.AllowFilterEditor = False
		Me.grvAttconscd.OptionsNavigation.EnterMoveNextColumn = True
		Me.grvAttconscd.OptionsNavigation.UseTabKey = False
		Me.grvAttconscd.OptionsSelection.EnableAppearanceFocusedRow = False
		Me.grvAttconscd.OptionsView.ColumnAutoWidth = False
		Me.grvAttconscd.OptionsView.EnableAppearanceEvenRow = True
		Me.grvAttconscd.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.grvAttconscd.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
		Me.grvAttconscd.OptionsView.ShowGroupPanel = False
		Me.grvAttconscd.RowHeight = 16
		'
		'acd_codattp
		'
		Me.acd_codattp.AppearanceCell.Options.UseBackColor = True
		Me.acd_codattp.AppearanceCell.Options.UseTextOptions = True
		Me.acd_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_codattp.Enabled = False
		Me.acd_codattp.FieldName = "acd_codattp"
		Me.acd_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_codattp.Name = "acd_codattp"
		Me.acd_codattp.NTSRepositoryComboBox = Nothing
		Me.acd_codattp.NTSRepositoryItemCheck = Nothing
		Me.acd_codattp.NTSRepositoryItemMemo = Nothing
		Me.acd_codattp.NTSRepositoryItemText = Nothing
		Me.acd_codattp.OptionsColumn.AllowEdit = False
		Me.acd_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_codattp.OptionsColumn.ReadOnly = True
		Me.acd_codattp.OptionsFilter.AllowFilter = False
		Me.acd_codattp.Width = 49
		'
		'acd_rigap
		'
		Me.acd_rigap.AppearanceCell.Options.UseBackColor = True
		Me.acd_rigap.AppearanceCell.Options.UseTextOptions = True
		Me.acd_rigap.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_rigap.Enabled = False
		Me.acd_rigap.FieldName = "acd_rigap"
		Me.acd_rigap.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_rigap.Name = "acd_rigap"
		Me.acd_rigap.NTSRepositoryComboBox = Nothing
		Me.acd_rigap.NTSRepositoryItemCheck = Nothing
		Me.acd_rigap.NTSRepositoryItemMemo = Nothing
		Me.acd_rigap.NTSRepositoryItemText = Nothing
		Me.acd_rigap.OptionsColumn.AllowEdit = False
		Me.acd_rigap.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_rigap.OptionsColumn.ReadOnly = True
		Me.acd_rigap.OptionsFilter.AllowFilter = False
		'
		'acd_codattc
		'
		Me.acd_codattc.AppearanceCell.Options.UseBackColor = True
		Me.acd_codattc.AppearanceCell.Options.UseTextOptions = True
		Me.acd_codattc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_codattc.Enabled = False
		Me.acd_codattc.FieldName = "acd_codattc"
		Me.acd_codattc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_codattc.Name = "acd_codattc"
		Me.acd_codattc.NTSRepositoryComboBox = Nothing
		Me.acd_codattc.NTSRepositoryItemCheck = Nothing
		Me.acd_codattc.NTSRepositoryItemMemo = Nothing
		Me.acd_codattc.NTSRepositoryItemText = Nothing
		Me.acd_codattc.OptionsColumn.AllowEdit = False
		Me.acd_codattc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_codattc.OptionsColumn.ReadOnly = True
		Me.acd_codattc.OptionsFilter.AllowFilter = False
		'
		'acd_riga
		'
		Me.acd_riga.AppearanceCell.Options.UseBackColor = True
		Me.acd_riga.AppearanceCell.Options.UseTextOptions = True
		Me.acd_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_riga.Caption = "Riga"
		Me.acd_riga.Enabled = False
		Me.acd_riga.FieldName = "acd_riga"
		Me.acd_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_riga.Name = "acd_riga"
		Me.acd_riga.NTSRepositoryComboBox = Nothing
		Me.acd_riga.NTSRepositoryItemCheck = Nothing
		Me.acd_riga.NTSRepositoryItemMemo = Nothing
		Me.acd_riga.NTSRepositoryItemText = Nothing
		Me.acd_riga.OptionsColumn.AllowEdit = False
		Me.acd_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_riga.OptionsColumn.ReadOnly = True
		Me.acd_riga.OptionsFilter.AllowFilter = False
		Me.acd_riga.Visible = True
		Me.acd_riga.VisibleIndex = 0
		Me.acd_riga.Width = 52
		'
		'acd_tiporiga
		'
		Me.acd_tiporiga.AppearanceCell.Options.UseBackColor = True
		Me.acd_tiporiga.AppearanceCell.Options.UseTextOptions = True
		Me.acd_tiporiga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_tiporiga.Caption = "Tipo riga"
		Me.acd_tiporiga.Enabled = False
		Me.acd_tiporiga.FieldName = "acd_tiporiga"
		Me.acd_tiporiga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_tiporiga.Name = "acd_tiporiga"
		Me.acd_tiporiga.NTSRepositoryComboBox = Nothing
		Me.acd_tiporiga.NTSRepositoryItemCheck = Nothing
		Me.acd_tiporiga.NTSRepositoryItemMemo = Nothing
		Me.acd_tiporiga.NTSRepositoryItemText = Nothing
		Me.acd_tiporiga.OptionsColumn.AllowEdit = False
		Me.acd_tiporiga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_tiporiga.OptionsColumn.ReadOnly = True
		Me.acd_tiporiga.OptionsFilter.AllowFilter = False
		Me.acd_tiporiga.Visible = True
		Me.acd_tiporiga.VisibleIndex = 1
		Me.acd_tiporiga.Width = 106
		'
		'acd_tipoadde
		'
		Me.acd_tipoadde.AppearanceCell.Options.UseBackColor = True
		Me.acd_tipoadde.AppearanceCell.Options.UseTextOptions = True
		Me.acd_tipoadde.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_tipoadde.Caption = "Tipo addebito"
		Me.acd_tipoadde.Enabled = True
		Me.acd_tipoadde.FieldName = "acd_tipoadde"
		Me.acd_tipoadde.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_tipoadde.Name = "acd_tipoadde"
		Me.acd_tipoadde.NTSRepositoryComboBox = Nothing
		Me.acd_tipoadde.NTSRepositoryItemCheck = Nothing
		Me.acd_tipoadde.NTSRepositoryItemMemo = Nothing
		Me.acd_tipoadde.NTSRepositoryItemText = Nothing
		Me.acd_tipoadde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_tipoadde.OptionsFilter.AllowFilter = False
		Me.acd_tipoadde.Visible = True
		Me.acd_tipoadde.VisibleIndex = 2
		Me.acd_tipoadde.Width = 105
		'
		'xxx_quant
		'
		Me.xxx_quant.AppearanceCell.Options.UseBackColor = True
		Me.xxx_quant.AppearanceCell.Options.UseTextOptions = True
		Me.xxx_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.xxx_quant.Caption = "Quantità"
		Me.xxx_quant.Enabled = True
		Me.xxx_quant.FieldName = "xxx_quant"
		Me.xxx_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.xxx_quant.Name = "xxx_quant"
		Me.xxx_quant.NTSRepositoryComboBox = Nothing
		Me.xxx_quant.NTSRepositoryItemCheck = Nothing
		Me.xxx_quant.NTSRepositoryItemMemo = Nothing
		Me.xxx_quant.NTSRepositoryItemText = Nothing
		Me.xxx_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.xxx_quant.OptionsFilter.AllowFilter = False
		Me.xxx_quant.Visible = True
		Me.xxx_quant.VisibleIndex = 3
		Me.xxx_quant.Width = 78
		'
		'acd_prezzo
		'
		Me.acd_prezzo.AppearanceCell.Options.UseBackColor = True
		Me.acd_prezzo.AppearanceCell.Options.UseTextOptions = True
		Me.acd_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.acd_prezzo.Caption = "Costo un."
		Me.acd_prezzo.Enabled = True
		Me.acd_prezzo.FieldName = "acd_prezzo"
		Me.acd_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
		Me.acd_prezzo.Name = "acd_prezzo"
		Me.acd_prezzo.NTSRepositoryComboBox = Nothing
		Me.acd_prezzo.NTSRepositoryItemCheck = Nothing
		Me.acd_prezzo.NTSRepositoryItemMemo = Nothing
		Me.acd_prezzo.NTSRepositoryItemText = Nothing
		Me.acd_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Me.acd_prezzo.OptionsFilter.AllowFilter = False
		Me.acd_prezzo.Visible = True
		Me.acd_prezzo.VisibleIndex = 4
		'
		'acd_valore
		'
		Me.acd_valore.AppearanceCell.Options.UseBackColor = True
    End Sub

#End Region

End Class
