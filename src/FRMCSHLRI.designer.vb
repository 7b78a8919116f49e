Partial Class FRMCSHLRI
    Inherits FRM__CHIL

    Public WithEvents pnButton As NTSPanel
    Public WithEvents pnGrid As NTSPanel
    Public WithEvents grHlri As NTSGrid
    Public WithEvents grvHlri As NTSGridView
    Public WithEvents cmdSeleziona As NTSButton
    Public WithEvents cmdDeseleziona As NTSButton
    Public WithEvents cmdConferma As NTSButton
    Public WithEvents xx_seleziona As NTSGridColumn
    Public WithEvents nnm_codart As NTSGridColumn
    Public WithEvents nnm_codrich As NTSGridColumn
    Public WithEvents nnm_desrich As NTSGridColumn
    Public WithEvents nnm_codtaco As NTSGridColumn
    Public WithEvents xx_codtaco As NTSGridColumn
    Public WithEvents nnm_note As NTSGridColumn
    Public WithEvents nnm_unmis As NTSGridColumn
    Public WithEvents nnm_quant As NTSGridColumn
    Public WithEvents nnm_desint As NTSGridColumn
    Public WithEvents nnm_descr As NTSGridColumn
    Public WithEvents ckNoQta As NTSCheckBox
    Public WithEvents cmdAnnulla As NTSButton

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Codice Generato Automaticamente - Non modificare"
    Private Sub InitializeComponent()
        Me.pnButton = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdDeseleziona = New SytaVan.NTSButton
        Me.cmdConferma = New SytaVan.NTSButton
        Me.cmdSeleziona = New SytaVan.NTSButton
        Me.pnGrid = New SytaVan.NTSPanel
        Me.grHlri = New SytaVan.NTSGrid
        Me.grvHlri = New SytaVan.NTSGridView
        Me.xx_seleziona = New SytaVan.NTSGridColumn
        Me.nnm_codrich = New SytaVan.NTSGridColumn
        Me.nnm_desrich = New SytaVan.NTSGridColumn
        Me.nnm_codtaco = New SytaVan.NTSGridColumn
        Me.xx_codtaco = New SytaVan.NTSGridColumn
        Me.nnm_codart = New SytaVan.NTSGridColumn
        Me.nnm_descr = New SytaVan.NTSGridColumn
        Me.nnm_desint = New SytaVan.NTSGridColumn
        Me.nnm_note = New SytaVan.NTSGridColumn
        Me.nnm_unmis = New SytaVan.NTSGridColumn
        Me.nnm_quant = New SytaVan.NTSGridColumn
        Me.ckNoQta = New SytaVan.NTSCheckBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButton.SuspendLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        CType(Me.grHlri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHlri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckNoQta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'pnButton
        '
        Me.pnButton.AllowDrop = True
        Me.pnButton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnButton.Appearance.Options.UseBackColor = True
        Me.pnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnButton.Controls.Add(Me.ckNoQta)
        Me.pnButton.Controls.Add(Me.cmdAnnulla)
        Me.pnButton.Controls.Add(Me.cmdDeseleziona)
        Me.pnButton.Controls.Add(Me.cmdConferma)
        Me.pnButton.Controls.Add(Me.cmdSeleziona)
        Me.pnButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnButton.Location = New System.Drawing.Point(598, 0)
        Me.pnButton.Name = "pnButton"
        Me.pnButton.NTSActiveTrasparency = True
        Me.pnButton.Size = New System.Drawing.Size(113, 316)
        Me.pnButton.TabIndex = 2
        Me.pnButton.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(6, 38)
        Me.cmdAnnulla.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(98, 26)
        Me.cmdAnnulla.TabIndex = 14
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdDeseleziona
        '
        Me.cmdDeseleziona.ImageText = ""
        Me.cmdDeseleziona.Location = New System.Drawing.Point(6, 112)
        Me.cmdDeseleziona.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdDeseleziona.Name = "cmdDeseleziona"
        Me.cmdDeseleziona.NTSContextMenu = Nothing
        Me.cmdDeseleziona.Size = New System.Drawing.Size(98, 26)
        Me.cmdDeseleziona.TabIndex = 12
        Me.cmdDeseleziona.Text = "&Deseleziona tutto"
        '
        'cmdConferma
        '
        Me.cmdConferma.ImageText = ""
        Me.cmdConferma.Location = New System.Drawing.Point(6, 10)
        Me.cmdConferma.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.NTSContextMenu = Nothing
        Me.cmdConferma.Size = New System.Drawing.Size(98, 26)
        Me.cmdConferma.TabIndex = 11
        Me.cmdConferma.Text = "&Conferma"
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.ImageText = ""
        Me.cmdSeleziona.Location = New System.Drawing.Point(6, 85)
        Me.cmdSeleziona.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.NTSContextMenu = Nothing
        Me.cmdSeleziona.Size = New System.Drawing.Size(98, 26)
        Me.cmdSeleziona.TabIndex = 8
        Me.cmdSeleziona.Text = "&Seleziona tutto"
        '
        'pnGrid
        '
        Me.pnGrid.AllowDrop = True
        Me.pnGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Appearance.Options.UseBackColor = True
        Me.pnGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrid.Controls.Add(Me.grHlri)
        Me.pnGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.NTSActiveTrasparency = True
        Me.pnGrid.Size = New System.Drawing.Size(598, 316)
        Me.pnGrid.TabIndex = 3
        Me.pnGrid.Text = "NtsPanel1"
        '
        'grHlri
        '
        Me.grHlri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grHlri.EmbeddedNavigator.Name = ""
        Me.grHlri.Location = New System.Drawing.Point(0, 0)
        Me.grHlri.MainView = Me.grvHlri
        Me.grHlri.Name = "grHlri"
        Me.grHlri.Size = New System.Drawing.Size(598, 316)
        Me.grHlri.TabIndex = 0
        Me.grHlri.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHlri})
        '
        'grvHlri
        '
        Me.grvHlri.ActiveFilterEnabled = False
        Me.grvHlri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_seleziona, Me.nnm_codrich, Me.nnm_desrich, Me.nnm_codtaco, Me.xx_codtaco, Me.nnm_codart, Me.nnm_descr, Me.nnm_desint, Me.nnm_note, Me.nnm_unmis, Me.nnm_quant})
        Me.grvHlri.CustomizationFormBounds = New System.Drawing.Rectangle(592, 326, 208, 170)
        Me.grvHlri.Enabled = True
        Me.grvHlri.GridControl = Me.grHlri
        Me.grvHlri.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvHlri.MinRowHeight = 14
        Me.grvHlri.Name = "grvHlri"
        Me.grvHlri.NTSAllowDelete = True
        Me.grvHlri.NTSAllowInsert = True
        Me.grvHlri.NTSAllowUpdate = True
        Me.grvHlri.NTSMenuContext = Nothing
        Me.grvHlri.OptionsCustomization.AllowRowSizing = True
        Me.grvHlri.OptionsFilter.AllowFilterEditor = False
        Me.grvHlri.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvHlri.OptionsNavigation.UseTabKey = False
        Me.grvHlri.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvHlri.OptionsView.ColumnAutoWidth = False
        Me.grvHlri.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvHlri.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvHlri.OptionsView.ShowGroupPanel = False
        Me.grvHlri.RowHeight = 14
        '
        'xx_seleziona
        '
        Me.xx_seleziona.AppearanceCell.Options.UseBackColor = True
        Me.xx_seleziona.AppearanceCell.Options.UseTextOptions = True
        Me.xx_seleziona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_seleziona.Caption = "Seleziona"
        Me.xx_seleziona.Enabled = True
        Me.xx_seleziona.FieldName = "xx_seleziona"
        Me.xx_seleziona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_seleziona.Name = "xx_seleziona"
        Me.xx_seleziona.NTSRepositoryComboBox = Nothing
        Me.xx_seleziona.NTSRepositoryItemCheck = Nothing
        Me.xx_seleziona.NTSRepositoryItemMemo = Nothing
        Me.xx_seleziona.NTSRepositoryItemText = Nothing
        Me.xx_seleziona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_seleziona.OptionsFilter.AllowFilter = False
        Me.xx_seleziona.Visible = True
        Me.xx_seleziona.VisibleIndex = 0
        '
        'nnm_codrich
        '
        Me.nnm_codrich.AppearanceCell.Options.UseBackColor = True
        Me.nnm_codrich.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_codrich.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_codrich.Caption = "Modello"
        Me.nnm_codrich.Enabled = False
        Me.nnm_codrich.FieldName = "nnm_codrich"
        Me.nnm_codrich.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_codrich.Name = "nnm_codrich"
        Me.nnm_codrich.NTSRepositoryComboBox = Nothing
        Me.nnm_codrich.NTSRepositoryItemCheck = Nothing
        Me.nnm_codrich.NTSRepositoryItemMemo = Nothing
        Me.nnm_codrich.NTSRepositoryItemText = Nothing
        Me.nnm_codrich.OptionsColumn.AllowEdit = False
        Me.nnm_codrich.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_codrich.OptionsColumn.ReadOnly = True
        Me.nnm_codrich.OptionsFilter.AllowFilter = False
        '
        'nnm_desrich
        '
        Me.nnm_desrich.AppearanceCell.Options.UseBackColor = True
        Me.nnm_desrich.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_desrich.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_desrich.Caption = "Descr. modello"
        Me.nnm_desrich.Enabled = False
        Me.nnm_desrich.FieldName = "nnm_desrich"
        Me.nnm_desrich.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_desrich.Name = "nnm_desrich"
        Me.nnm_desrich.NTSRepositoryComboBox = Nothing
        Me.nnm_desrich.NTSRepositoryItemCheck = Nothing
        Me.nnm_desrich.NTSRepositoryItemMemo = Nothing
        Me.nnm_desrich.NTSRepositoryItemText = Nothing
        Me.nnm_desrich.OptionsColumn.AllowEdit = False
        Me.nnm_desrich.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_desrich.OptionsColumn.ReadOnly = True
        Me.nnm_desrich.OptionsFilter.AllowFilter = False
        '
        'nnm_codtaco
        '
        Me.nnm_codtaco.AppearanceCell.Options.UseBackColor = True
        Me.nnm_codtaco.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_codtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_codtaco.Caption = "Attività"
        Me.nnm_codtaco.Enabled = False
        Me.nnm_codtaco.FieldName = "nnm_codtaco"
        Me.nnm_codtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_codtaco.Name = "nnm_codtaco"
        Me.nnm_codtaco.NTSRepositoryComboBox = Nothing
        Me.nnm_codtaco.NTSRepositoryItemCheck = Nothing
        Me.nnm_codtaco.NTSRepositoryItemMemo = Nothing
        Me.nnm_codtaco.NTSRepositoryItemText = Nothing
        Me.nnm_codtaco.OptionsColumn.AllowEdit = False
        Me.nnm_codtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_codtaco.OptionsColumn.ReadOnly = True
        Me.nnm_codtaco.OptionsFilter.AllowFilter = False
        '
        'xx_codtaco
        '
        Me.xx_codtaco.AppearanceCell.Options.UseBackColor = True
        Me.xx_codtaco.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.xx_codtaco.Caption = "Descr. attività"
        Me.xx_codtaco.Enabled = False
        Me.xx_codtaco.FieldName = "xx_codtaco"
        Me.xx_codtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codtaco.Name = "xx_codtaco"
        Me.xx_codtaco.NTSRepositoryComboBox = Nothing
        Me.xx_codtaco.NTSRepositoryItemCheck = Nothing
        Me.xx_codtaco.NTSRepositoryItemMemo = Nothing
        Me.xx_codtaco.NTSRepositoryItemText = Nothing
        Me.xx_codtaco.OptionsColumn.AllowEdit = False
        Me.xx_codtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.xx_codtaco.OptionsColumn.ReadOnly = True
        Me.xx_codtaco.OptionsFilter.AllowFilter = False
        '
        'nnm_codart
        '
        Me.nnm_codart.AppearanceCell.Options.UseBackColor = True
        Me.nnm_codart.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_codart.Caption = "Articolo"
        Me.nnm_codart.Enabled = False
        Me.nnm_codart.FieldName = "nnm_codart"
        Me.nnm_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_codart.Name = "nnm_codart"
        Me.nnm_codart.NTSRepositoryComboBox = Nothing
        Me.nnm_codart.NTSRepositoryItemCheck = Nothing
        Me.nnm_codart.NTSRepositoryItemMemo = Nothing
        Me.nnm_codart.NTSRepositoryItemText = Nothing
        Me.nnm_codart.OptionsColumn.AllowEdit = False
        Me.nnm_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_codart.OptionsColumn.ReadOnly = True
        Me.nnm_codart.OptionsFilter.AllowFilter = False
        Me.nnm_codart.Visible = True
        Me.nnm_codart.VisibleIndex = 1
        '
        'nnm_descr
        '
        Me.nnm_descr.AppearanceCell.Options.UseBackColor = True
        Me.nnm_descr.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_descr.Caption = "Descr. articolo"
        Me.nnm_descr.Enabled = False
        Me.nnm_descr.FieldName = "nnm_descr"
        Me.nnm_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_descr.Name = "nnm_descr"
        Me.nnm_descr.NTSRepositoryComboBox = Nothing
        Me.nnm_descr.NTSRepositoryItemCheck = Nothing
        Me.nnm_descr.NTSRepositoryItemMemo = Nothing
        Me.nnm_descr.NTSRepositoryItemText = Nothing
        Me.nnm_descr.OptionsColumn.AllowEdit = False
        Me.nnm_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_descr.OptionsColumn.ReadOnly = True
        Me.nnm_descr.OptionsFilter.AllowFilter = False
        Me.nnm_descr.Visible = True
        Me.nnm_descr.VisibleIndex = 2
        '
        'nnm_desint
        '
        Me.nnm_desint.AppearanceCell.Options.UseBackColor = True
        Me.nnm_desint.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_desint.Caption = "Descr. int. articolo"
        Me.nnm_desint.Enabled = False
        Me.nnm_desint.FieldName = "nnm_desint"
        Me.nnm_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_desint.Name = "nnm_desint"
        Me.nnm_desint.NTSRepositoryComboBox = Nothing
        Me.nnm_desint.NTSRepositoryItemCheck = Nothing
        Me.nnm_desint.NTSRepositoryItemMemo = Nothing
        Me.nnm_desint.NTSRepositoryItemText = Nothing
        Me.nnm_desint.OptionsColumn.AllowEdit = False
        Me.nnm_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_desint.OptionsColumn.ReadOnly = True
        Me.nnm_desint.OptionsFilter.AllowFilter = False
        Me.nnm_desint.Visible = True
        Me.nnm_desint.VisibleIndex = 3
        '
        'nnm_note
        '
        Me.nnm_note.AppearanceCell.Options.UseBackColor = True
        Me.nnm_note.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_note.Caption = "Note"
        Me.nnm_note.Enabled = False
        Me.nnm_note.FieldName = "nnm_note"
        Me.nnm_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_note.Name = "nnm_note"
        Me.nnm_note.NTSRepositoryComboBox = Nothing
        Me.nnm_note.NTSRepositoryItemCheck = Nothing
        Me.nnm_note.NTSRepositoryItemMemo = Nothing
        Me.nnm_note.NTSRepositoryItemText = Nothing
        Me.nnm_note.OptionsColumn.AllowEdit = False
        Me.nnm_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_note.OptionsColumn.ReadOnly = True
        Me.nnm_note.OptionsFilter.AllowFilter = False
        Me.nnm_note.Visible = True
        Me.nnm_note.VisibleIndex = 4
        '
        'nnm_unmis
        '
        Me.nnm_unmis.AppearanceCell.Options.UseBackColor = True
        Me.nnm_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_unmis.Caption = "UM"
        Me.nnm_unmis.Enabled = False
        Me.nnm_unmis.FieldName = "nnm_unmis"
        Me.nnm_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_unmis.Name = "nnm_unmis"
        Me.nnm_unmis.NTSRepositoryComboBox = Nothing
        Me.nnm_unmis.NTSRepositoryItemCheck = Nothing
        Me.nnm_unmis.NTSRepositoryItemMemo = Nothing
        Me.nnm_unmis.NTSRepositoryItemText = Nothing
        Me.nnm_unmis.OptionsColumn.AllowEdit = False
        Me.nnm_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_unmis.OptionsColumn.ReadOnly = True
        Me.nnm_unmis.OptionsFilter.AllowFilter = False
        Me.nnm_unmis.Visible = True
        Me.nnm_unmis.VisibleIndex = 5
        '
        'nnm_quant
        '
        Me.nnm_quant.AppearanceCell.Options.UseBackColor = True
        Me.nnm_quant.AppearanceCell.Options.UseTextOptions = True
        Me.nnm_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nnm_quant.Caption = "Quantità"
        Me.nnm_quant.Enabled = False
        Me.nnm_quant.FieldName = "nnm_quant"
        Me.nnm_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnm_quant.Name = "nnm_quant"
        Me.nnm_quant.NTSRepositoryComboBox = Nothing
        Me.nnm_quant.NTSRepositoryItemCheck = Nothing
        Me.nnm_quant.NTSRepositoryItemMemo = Nothing
        Me.nnm_quant.NTSRepositoryItemText = Nothing
        Me.nnm_quant.OptionsColumn.AllowEdit = False
        Me.nnm_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.nnm_quant.OptionsColumn.ReadOnly = True
        Me.nnm_quant.OptionsFilter.AllowFilter = False
        Me.nnm_quant.Visible = True
        Me.nnm_quant.VisibleIndex = 6
        '
        'ckNoQta
        '
        Me.ckNoQta.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckNoQta.Location = New System.Drawing.Point(6, 165)
        Me.ckNoQta.Name = "ckNoQta"
        Me.ckNoQta.NTSCheckValue = "S"
        Me.ckNoQta.NTSUnCheckValue = "N"
        Me.ckNoQta.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckNoQta.Properties.Appearance.Options.UseBackColor = True
        Me.ckNoQta.Properties.AutoHeight = False
        Me.ckNoQta.Properties.Caption = "Ignora Qta"
        Me.ckNoQta.Size = New System.Drawing.Size(85, 19)
        Me.ckNoQta.TabIndex = 109
        '
        'FRMCSHLRI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(711, 316)
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.pnButton)
        Me.MinimizeBox = False
        Me.Name = "FRMCSHLRI"
        Me.Text = "ELENCO RICAMBI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButton.ResumeLayout(False)
        Me.pnButton.PerformLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        CType(Me.grHlri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHlri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckNoQta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
