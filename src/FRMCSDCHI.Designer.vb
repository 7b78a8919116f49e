Partial Class FRMCSDCHI
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public Overridable Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSDCHI))
        Me.NtsBarManager1 = New NTSBarManager
        Me.tlbMain = New NTSBar
        Me.tlbNuovo = New NTSBarButtonItem
        Me.tlbSalva = New NTSBarButtonItem
        Me.tlbRipristina = New NTSBarButtonItem
        Me.tlbCancella = New NTSBarButtonItem
        Me.tlbZoom = New NTSBarButtonItem
        Me.tlbStrumenti = New NTSBarSubItem
        Me.tlbCancellaMatricole = New NTSBarMenuItem
        Me.tlbSelezionaMatr = New NTSBarMenuItem
        Me.tlbDatiMatr = New NTSBarMenuItem
        Me.tlbStoriaMovimenti = New NTSBarMenuItem
        Me.tlbPrelevaMatr = New NTSBarMenuItem
        Me.tlbEsci = New NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.lbDescr = New NTSLabel
        Me.grDchi = New NTSGrid
        Me.grvDchi = New NTSGridView
        Me.instid = New NTSGridColumn
        Me.codditt = New NTSGridColumn
        Me.cm_codchia = New NTSGridColumn
        Me.cm_codart = New NTSGridColumn
        Me.xx_codart = New NTSGridColumn
        Me.cm_matric = New NTSGridColumn
        Me.cm_note = New NTSGridColumn
        Me.cm_ultagg = New NTSGridColumn
        Me.cm_opnome = New NTSGridColumn
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grDchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDchi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        CType(Me.frmPopup, DevExpress.XtraEditors.XtraForm).Appearance.BackColor = System.Drawing.Color.Red
        CType(Me.frmPopup, DevExpress.XtraEditors.XtraForm).Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        CType(Me.frmPopup, DevExpress.XtraEditors.XtraForm).Appearance.Image = CType(resources.GetObject("frmPopup.Appearance.Image"), System.Drawing.Image)
        CType(Me.frmPopup, DevExpress.XtraEditors.XtraForm).Appearance.Options.UseBackColor = True
        CType(Me.frmPopup, DevExpress.XtraEditors.XtraForm).Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        CType(Me.frmAuto, DevExpress.XtraEditors.XtraForm).Appearance.BackColor = System.Drawing.Color.Black
        CType(Me.frmAuto, DevExpress.XtraEditors.XtraForm).Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        CType(Me.frmAuto, DevExpress.XtraEditors.XtraForm).Appearance.Options.UseBackColor = True
        CType(Me.frmAuto, DevExpress.XtraEditors.XtraForm).Appearance.Options.UseImage = True
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbEsci, Me.tlbStrumenti, Me.tlbCancellaMatricole, Me.tlbSelezionaMatr, Me.tlbDatiMatr, Me.tlbStoriaMovimenti, Me.tlbPrelevaMatr})
        Me.NtsBarManager1.MaxItemId = 21
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci, True)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.Id = 14
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancellaMatricole), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSelezionaMatr), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiMatr), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStoriaMovimenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrelevaMatr)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbCancellaMatricole
        '
        Me.tlbCancellaMatricole.Caption = "Cancella tutte le matricole"
        Me.tlbCancellaMatricole.Id = 16
        Me.tlbCancellaMatricole.Name = "tlbCancellaMatricole"
        Me.tlbCancellaMatricole.NTSIsCheckBox = False
        Me.tlbCancellaMatricole.Visible = True
        '
        'tlbSelezionaMatr
        '
        Me.tlbSelezionaMatr.Caption = "Seleziona matricole"
        Me.tlbSelezionaMatr.Id = 17
        Me.tlbSelezionaMatr.Name = "tlbSelezionaMatr"
        Me.tlbSelezionaMatr.NTSIsCheckBox = False
        Me.tlbSelezionaMatr.Visible = True
        '
        'tlbDatiMatr
        '
        Me.tlbDatiMatr.Caption = "Visualizza dati matricola/garanzia"
        Me.tlbDatiMatr.Id = 18
        Me.tlbDatiMatr.Name = "tlbDatiMatr"
        Me.tlbDatiMatr.NTSIsCheckBox = False
        Me.tlbDatiMatr.Visible = True
        '
        'tlbStoriaMovimenti
        '
        Me.tlbStoriaMovimenti.Caption = "Visualizza storia movimenti di magazzino"
        Me.tlbStoriaMovimenti.Id = 19
        Me.tlbStoriaMovimenti.Name = "tlbStoriaMovimenti"
        Me.tlbStoriaMovimenti.NTSIsCheckBox = False
        Me.tlbStoriaMovimenti.Visible = True
        '
        'tlbPrelevaMatr
        '
        Me.tlbPrelevaMatr.Caption = "Preleva matricola"
        Me.tlbPrelevaMatr.Id = 20
        Me.tlbPrelevaMatr.Name = "tlbPrelevaMatr"
        Me.tlbPrelevaMatr.NTSIsCheckBox = False
        Me.tlbPrelevaMatr.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 10
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'lbDescr
        '
        Me.lbDescr.BackColor = System.Drawing.Color.Transparent
        Me.lbDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescr.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDescr.Location = New System.Drawing.Point(0, 30)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.NTSDbField = ""
        Me.lbDescr.Size = New System.Drawing.Size(667, 20)
        Me.lbDescr.TabIndex = 37
        Me.lbDescr.Tooltip = ""
        Me.lbDescr.UseMnemonic = False
        '
        'grDchi
        '
        Me.grDchi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grDchi.EmbeddedNavigator.Name = ""
        Me.grDchi.Location = New System.Drawing.Point(0, 50)
        Me.grDchi.MainView = Me.grvDchi
        Me.grDchi.Name = "grDchi"
        Me.grDchi.Size = New System.Drawing.Size(667, 316)
        Me.grDchi.TabIndex = 38
        Me.grDchi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDchi})
        '
        'grvDchi
        '
        Me.grvDchi.ActiveFilterEnabled = False
        Me.grvDchi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.instid, Me.codditt, Me.cm_codchia, Me.cm_codart, Me.xx_codart, Me.cm_matric, Me.cm_note, Me.cm_ultagg, Me.cm_opnome})
        Me.grvDchi.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvDchi.Enabled = True
        Me.grvDchi.GridControl = Me.grDchi
        Me.grvDchi.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvDchi.Name = "grvDchi"
        Me.grvDchi.NTSAllowDelete = True
        Me.grvDchi.NTSAllowInsert = True
        Me.grvDchi.NTSAllowUpdate = True
        Me.grvDchi.NTSMenuContext = Nothing
        Me.grvDchi.OptionsCustomization.AllowRowSizing = True
        Me.grvDchi.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvDchi.OptionsNavigation.UseTabKey = False
        Me.grvDchi.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvDchi.OptionsView.ColumnAutoWidth = False
        Me.grvDchi.OptionsView.EnableAppearanceEvenRow = True
        Me.grvDchi.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvDchi.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvDchi.OptionsView.ShowGroupPanel = False
        Me.grvDchi.RowHeight = 16
        '
        'instid
        '
        Me.instid.AppearanceCell.Options.UseBackColor = True
        Me.instid.AppearanceCell.Options.UseTextOptions = True
        Me.instid.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.instid.Caption = "instid"
        Me.instid.Enabled = False
        Me.instid.FieldName = "instid"
        Me.instid.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.instid.Name = "instid"
        Me.instid.NTSRepositoryComboBox = Nothing
        Me.instid.NTSRepositoryItemCheck = Nothing
        Me.instid.NTSRepositoryItemMemo = Nothing
        Me.instid.NTSRepositoryItemText = Nothing
        Me.instid.OptionsColumn.AllowEdit = False
        Me.instid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.instid.OptionsColumn.ReadOnly = True
        Me.instid.OptionsFilter.AllowFilter = False
        '
        'codditt
        '
        Me.codditt.AppearanceCell.Options.UseBackColor = True
        Me.codditt.AppearanceCell.Options.UseTextOptions = True
        Me.codditt.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.codditt.Caption = "codditt"
        Me.codditt.Enabled = False
        Me.codditt.FieldName = "codditt"
        Me.codditt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.codditt.Name = "codditt"
        Me.codditt.NTSRepositoryComboBox = Nothing
        Me.codditt.NTSRepositoryItemCheck = Nothing
        Me.codditt.NTSRepositoryItemMemo = Nothing
        Me.codditt.NTSRepositoryItemText = Nothing
        Me.codditt.OptionsColumn.AllowEdit = False
        Me.codditt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.codditt.OptionsColumn.ReadOnly = True
        Me.codditt.OptionsFilter.AllowFilter = False
        '
        'cm_codchia
        '
        Me.cm_codchia.AppearanceCell.Options.UseBackColor = True
        Me.cm_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.cm_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_codchia.Caption = "cm_codchia"
        Me.cm_codchia.Enabled = False
        Me.cm_codchia.FieldName = "cm_codchia"
        Me.cm_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_codchia.Name = "cm_codchia"
        Me.cm_codchia.NTSRepositoryComboBox = Nothing
        Me.cm_codchia.NTSRepositoryItemCheck = Nothing
        Me.cm_codchia.NTSRepositoryItemMemo = Nothing
        Me.cm_codchia.NTSRepositoryItemText = Nothing
        Me.cm_codchia.OptionsColumn.AllowEdit = False
        Me.cm_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_codchia.OptionsColumn.ReadOnly = True
        Me.cm_codchia.OptionsFilter.AllowFilter = False
        '
        'cm_codart
        '
        Me.cm_codart.AppearanceCell.Options.UseBackColor = True
        Me.cm_codart.AppearanceCell.Options.UseTextOptions = True
        Me.cm_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_codart.Caption = "Articolo"
        Me.cm_codart.Enabled = True
        Me.cm_codart.FieldName = "cm_codart"
        Me.cm_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_codart.Name = "cm_codart"
        Me.cm_codart.NTSRepositoryComboBox = Nothing
        Me.cm_codart.NTSRepositoryItemCheck = Nothing
        Me.cm_codart.NTSRepositoryItemMemo = Nothing
        Me.cm_codart.NTSRepositoryItemText = Nothing
        Me.cm_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_codart.OptionsFilter.AllowFilter = False
        Me.cm_codart.Visible = True
        Me.cm_codart.VisibleIndex = 0
        '
        'xx_codart
        '
        Me.xx_codart.AppearanceCell.Options.UseBackColor = True
        Me.xx_codart.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codart.Caption = "Descr. articolo"
        Me.xx_codart.Enabled = False
        Me.xx_codart.FieldName = "xx_codart"
        Me.xx_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codart.Name = "xx_codart"
        Me.xx_codart.NTSRepositoryComboBox = Nothing
        Me.xx_codart.NTSRepositoryItemCheck = Nothing
        Me.xx_codart.NTSRepositoryItemMemo = Nothing
        Me.xx_codart.NTSRepositoryItemText = Nothing
        Me.xx_codart.OptionsColumn.AllowEdit = False
        Me.xx_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codart.OptionsColumn.ReadOnly = True
        Me.xx_codart.OptionsFilter.AllowFilter = False
        Me.xx_codart.Visible = True
        Me.xx_codart.VisibleIndex = 1
        '
        'cm_matric
        '
        Me.cm_matric.AppearanceCell.Options.UseBackColor = True
        Me.cm_matric.AppearanceCell.Options.UseTextOptions = True
        Me.cm_matric.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_matric.Caption = "Matricola"
        Me.cm_matric.Enabled = True
        Me.cm_matric.FieldName = "cm_matric"
        Me.cm_matric.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_matric.Name = "cm_matric"
        Me.cm_matric.NTSRepositoryComboBox = Nothing
        Me.cm_matric.NTSRepositoryItemCheck = Nothing
        Me.cm_matric.NTSRepositoryItemMemo = Nothing
        Me.cm_matric.NTSRepositoryItemText = Nothing
        Me.cm_matric.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_matric.OptionsFilter.AllowFilter = False
        Me.cm_matric.Visible = True
        Me.cm_matric.VisibleIndex = 2
        '
        'cm_note
        '
        Me.cm_note.AppearanceCell.Options.UseBackColor = True
        Me.cm_note.AppearanceCell.Options.UseTextOptions = True
        Me.cm_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_note.Caption = "Note"
        Me.cm_note.Enabled = True
        Me.cm_note.FieldName = "cm_note"
        Me.cm_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_note.Name = "cm_note"
        Me.cm_note.NTSRepositoryComboBox = Nothing
        Me.cm_note.NTSRepositoryItemCheck = Nothing
        Me.cm_note.NTSRepositoryItemMemo = Nothing
        Me.cm_note.NTSRepositoryItemText = Nothing
        Me.cm_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_note.OptionsFilter.AllowFilter = False
        Me.cm_note.Visible = True
        Me.cm_note.VisibleIndex = 3
        '
        'cm_ultagg
        '
        Me.cm_ultagg.AppearanceCell.Options.UseBackColor = True
        Me.cm_ultagg.AppearanceCell.Options.UseTextOptions = True
        Me.cm_ultagg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_ultagg.Caption = "cm_ultagg"
        Me.cm_ultagg.Enabled = False
        Me.cm_ultagg.FieldName = "cm_ultagg"
        Me.cm_ultagg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_ultagg.Name = "cm_ultagg"
        Me.cm_ultagg.NTSRepositoryComboBox = Nothing
        Me.cm_ultagg.NTSRepositoryItemCheck = Nothing
        Me.cm_ultagg.NTSRepositoryItemMemo = Nothing
        Me.cm_ultagg.NTSRepositoryItemText = Nothing
        Me.cm_ultagg.OptionsColumn.AllowEdit = False
        Me.cm_ultagg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_ultagg.OptionsColumn.ReadOnly = True
        Me.cm_ultagg.OptionsFilter.AllowFilter = False
        '
        'cm_opnome
        '
        Me.cm_opnome.AppearanceCell.Options.UseBackColor = True
        Me.cm_opnome.AppearanceCell.Options.UseTextOptions = True
        Me.cm_opnome.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cm_opnome.Caption = "cm_opnome"
        Me.cm_opnome.Enabled = False
        Me.cm_opnome.FieldName = "cm_opnome"
        Me.cm_opnome.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.cm_opnome.Name = "cm_opnome"
        Me.cm_opnome.NTSRepositoryComboBox = Nothing
        Me.cm_opnome.NTSRepositoryItemCheck = Nothing
        Me.cm_opnome.NTSRepositoryItemMemo = Nothing
        Me.cm_opnome.NTSRepositoryItemText = Nothing
        Me.cm_opnome.OptionsColumn.AllowEdit = False
        Me.cm_opnome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cm_opnome.OptionsColumn.ReadOnly = True
        Me.cm_opnome.OptionsFilter.AllowFilter = False
        '
        'FRMCSDCHI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(667, 366)
        Me.Controls.Add(Me.grDchi)
        Me.Controls.Add(Me.lbDescr)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRMCSDCHI"
        Me.Text = "DETTAGLIO MATRICOLE"
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grDchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDchi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbCancellaMatricole As SytaVan.NTSBarMenuItem
    Public WithEvents tlbSelezionaMatr As SytaVan.NTSBarMenuItem
    Public WithEvents tlbDatiMatr As SytaVan.NTSBarMenuItem
    Public WithEvents tlbStoriaMovimenti As SytaVan.NTSBarMenuItem
    Public WithEvents grDchi As SytaVan.NTSGrid
    Public WithEvents grvDchi As SytaVan.NTSGridView
    Public WithEvents instid As SytaVan.NTSGridColumn
    Public WithEvents codditt As SytaVan.NTSGridColumn
    Public WithEvents cm_codchia As SytaVan.NTSGridColumn
    Public WithEvents cm_codart As SytaVan.NTSGridColumn
    Public WithEvents xx_codart As SytaVan.NTSGridColumn
    Public WithEvents cm_matric As SytaVan.NTSGridColumn
    Public WithEvents cm_note As SytaVan.NTSGridColumn
    Public WithEvents cm_ultagg As SytaVan.NTSGridColumn
    Public WithEvents cm_opnome As SytaVan.NTSGridColumn
    Public WithEvents lbDescr As SytaVan.NTSLabel
    Public WithEvents tlbPrelevaMatr As SytaVan.NTSBarMenuItem

End Class
