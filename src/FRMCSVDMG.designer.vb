Partial Class FRMCSVDMG
    Inherits SytaVan.FRM__CHIL

    Public WithEvents edDtrilascio As NTSTextBoxData
    Public WithEvents lbMatric As NTSLabel
    Public WithEvents lbCodart As NTSLabel
    Public WithEvents lbDatman2 As NTSLabel
    Public WithEvents lbNote As NTSLabel
    Public WithEvents lbQuant As NTSLabel
    Public WithEvents lbIncarass As NTSLabel
    Public WithEvents lbDtacqf As NTSLabel
    Public WithEvents lbDatman1 As NTSLabel
    Public WithEvents lbDtrilascio As NTSLabel
    Public WithEvents edNote As NTSMemoBox
    Public WithEvents edQuant As NTSTextBoxNum
    Public WithEvents edIncarass As NTSTextBoxNum
    Public WithEvents edDatman2 As NTSTextBoxData
    Public WithEvents edDtacqf As NTSTextBoxData
    Public WithEvents edDatman1 As NTSTextBoxData
    Public WithEvents fmContratti As NTSGroupBox
    Public WithEvents lbXx_incarass As NTSLabel
    Public WithEvents grVdmg As NTSGrid
    Public WithEvents grvVdmg As NTSGridView
    Public WithEvents nnc_numcontr As NTSGridColumn
    Public WithEvents nnc_clifor As NTSGridColumn
    Public WithEvents nnc_conto As NTSGridColumn
    Public WithEvents an_descr1 As NTSGridColumn
    Public WithEvents nnc_datascan As NTSGridColumn
    Public WithEvents nnc_status As NTSGridColumn
    Public WithEvents nnr_datascad As NTSGridColumn
    Public WithEvents nnc_codnntc As NTSGridColumn
    Public WithEvents tb_desnntc As NTSGridColumn
    Public WithEvents nnc_note As NTSGridColumn
    Public WithEvents cmdProcedi As NTSButton
    Public WithEvents cmdEstensioni As NTSButton
    Public WithEvents tlbPrelevaMatr As NTSBarMenuItem

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not (components) Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice. 
    Public Overridable Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSVDMG))
        Me.lbCodart = New SytaVan.NTSLabel
        Me.lbMatric = New SytaVan.NTSLabel
        Me.edDtrilascio = New SytaVan.NTSTextBoxData
        Me.edDatman1 = New SytaVan.NTSTextBoxData
        Me.edDtacqf = New SytaVan.NTSTextBoxData
        Me.edDatman2 = New SytaVan.NTSTextBoxData
        Me.edIncarass = New SytaVan.NTSTextBoxNum
        Me.edQuant = New SytaVan.NTSTextBoxNum
        Me.edNote = New SytaVan.NTSMemoBox
        Me.lbDtrilascio = New SytaVan.NTSLabel
        Me.lbDatman1 = New SytaVan.NTSLabel
        Me.lbDtacqf = New SytaVan.NTSLabel
        Me.lbIncarass = New SytaVan.NTSLabel
        Me.lbQuant = New SytaVan.NTSLabel
        Me.lbNote = New SytaVan.NTSLabel
        Me.lbDatman2 = New SytaVan.NTSLabel
        Me.fmContratti = New SytaVan.NTSGroupBox
        Me.grVdmg = New SytaVan.NTSGrid
        Me.grvVdmg = New SytaVan.NTSGridView
        Me.nnc_numcontr = New SytaVan.NTSGridColumn
        Me.nnc_clifor = New SytaVan.NTSGridColumn
        Me.nnc_conto = New SytaVan.NTSGridColumn
        Me.an_descr1 = New SytaVan.NTSGridColumn
        Me.nnc_datascan = New SytaVan.NTSGridColumn
        Me.nnc_status = New SytaVan.NTSGridColumn
        Me.nnr_datascad = New SytaVan.NTSGridColumn
        Me.nnc_codnntc = New SytaVan.NTSGridColumn
        Me.tb_desnntc = New SytaVan.NTSGridColumn
        Me.nnc_note = New SytaVan.NTSGridColumn
        Me.lbXx_incarass = New SytaVan.NTSLabel
        Me.cmdEstensioni = New SytaVan.NTSButton
        Me.cmdProcedi = New SytaVan.NTSButton
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtrilascio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatman1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtacqf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatman2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIncarass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQuant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmContratti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmContratti.SuspendLayout()
        CType(Me.grVdmg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvVdmg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.Color.Red
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Image = CType(resources.GetObject("frmPopup.Appearance.Image"), System.Drawing.Image)
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'lbCodart
        '
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCodart.Location = New System.Drawing.Point(12, 9)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSDbField = ""
        Me.lbCodart.Size = New System.Drawing.Size(643, 20)
        Me.lbCodart.TabIndex = 19
        Me.lbCodart.Tooltip = ""
        Me.lbCodart.UseMnemonic = False
        '
        'lbMatric
        '
        Me.lbMatric.BackColor = System.Drawing.Color.Transparent
        Me.lbMatric.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbMatric.Location = New System.Drawing.Point(12, 29)
        Me.lbMatric.Name = "lbMatric"
        Me.lbMatric.NTSDbField = ""
        Me.lbMatric.Size = New System.Drawing.Size(643, 20)
        Me.lbMatric.TabIndex = 20
        Me.lbMatric.Tooltip = ""
        Me.lbMatric.UseMnemonic = False
        '
        'edDtrilascio
        '
        Me.edDtrilascio.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDtrilascio.Location = New System.Drawing.Point(210, 52)
        Me.edDtrilascio.Name = "edDtrilascio"
        Me.edDtrilascio.NTSDbField = ""
        Me.edDtrilascio.NTSForzaVisZoom = False
        Me.edDtrilascio.NTSOldValue = ""
        Me.edDtrilascio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDtrilascio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDtrilascio.Properties.AutoHeight = False
        Me.edDtrilascio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtrilascio.Properties.MaxLength = 65536
        Me.edDtrilascio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDtrilascio.Size = New System.Drawing.Size(100, 20)
        Me.edDtrilascio.TabIndex = 21
        '
        'edDatman1
        '
        Me.edDatman1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatman1.Location = New System.Drawing.Point(210, 76)
        Me.edDatman1.Name = "edDatman1"
        Me.edDatman1.NTSDbField = ""
        Me.edDatman1.NTSForzaVisZoom = False
        Me.edDatman1.NTSOldValue = ""
        Me.edDatman1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatman1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatman1.Properties.AutoHeight = False
        Me.edDatman1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatman1.Properties.MaxLength = 65536
        Me.edDatman1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatman1.Size = New System.Drawing.Size(100, 20)
        Me.edDatman1.TabIndex = 22
        '
        'edDtacqf
        '
        Me.edDtacqf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDtacqf.Location = New System.Drawing.Point(210, 100)
        Me.edDtacqf.Name = "edDtacqf"
        Me.edDtacqf.NTSDbField = ""
        Me.edDtacqf.NTSForzaVisZoom = False
        Me.edDtacqf.NTSOldValue = ""
        Me.edDtacqf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDtacqf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDtacqf.Properties.AutoHeight = False
        Me.edDtacqf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtacqf.Properties.MaxLength = 65536
        Me.edDtacqf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDtacqf.Size = New System.Drawing.Size(100, 20)
        Me.edDtacqf.TabIndex = 23
        '
        'edDatman2
        '
        Me.edDatman2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatman2.Location = New System.Drawing.Point(349, 78)
        Me.edDatman2.Name = "edDatman2"
        Me.edDatman2.NTSDbField = ""
        Me.edDatman2.NTSForzaVisZoom = False
        Me.edDatman2.NTSOldValue = ""
        Me.edDatman2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatman2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatman2.Properties.AutoHeight = False
        Me.edDatman2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatman2.Properties.MaxLength = 65536
        Me.edDatman2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatman2.Size = New System.Drawing.Size(100, 20)
        Me.edDatman2.TabIndex = 24
        '
        'edIncarass
        '
        Me.edIncarass.Cursor = System.Windows.Forms.Cursors.Default
        Me.edIncarass.Location = New System.Drawing.Point(210, 124)
        Me.edIncarass.Name = "edIncarass"
        Me.edIncarass.NTSDbField = ""
        Me.edIncarass.NTSFormat = "0"
        Me.edIncarass.NTSForzaVisZoom = False
        Me.edIncarass.NTSOldValue = ""
        Me.edIncarass.Properties.Appearance.Options.UseTextOptions = True
        Me.edIncarass.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edIncarass.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIncarass.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIncarass.Properties.AutoHeight = False
        Me.edIncarass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edIncarass.Properties.MaxLength = 65536
        Me.edIncarass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIncarass.Size = New System.Drawing.Size(100, 20)
        Me.edIncarass.TabIndex = 25
        '
        'edQuant
        '
        Me.edQuant.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQuant.Location = New System.Drawing.Point(210, 148)
        Me.edQuant.Name = "edQuant"
        Me.edQuant.NTSDbField = ""
        Me.edQuant.NTSFormat = "0"
        Me.edQuant.NTSForzaVisZoom = False
        Me.edQuant.NTSOldValue = ""
        Me.edQuant.Properties.Appearance.Options.UseTextOptions = True
        Me.edQuant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edQuant.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edQuant.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edQuant.Properties.AutoHeight = False
        Me.edQuant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edQuant.Properties.MaxLength = 65536
        Me.edQuant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQuant.Size = New System.Drawing.Size(100, 20)
        Me.edQuant.TabIndex = 26
        '
        'edNote
        '
        Me.edNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNote.Location = New System.Drawing.Point(210, 172)
        Me.edNote.Name = "edNote"
        Me.edNote.NTSDbField = ""
        Me.edNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNote.Size = New System.Drawing.Size(445, 83)
        Me.edNote.TabIndex = 27
        '
        'lbDtrilascio
        '
        Me.lbDtrilascio.AutoSize = True
        Me.lbDtrilascio.BackColor = System.Drawing.Color.Transparent
        Me.lbDtrilascio.Location = New System.Drawing.Point(12, 55)
        Me.lbDtrilascio.Name = "lbDtrilascio"
        Me.lbDtrilascio.NTSDbField = ""
        Me.lbDtrilascio.Size = New System.Drawing.Size(127, 13)
        Me.lbDtrilascio.TabIndex = 28
        Me.lbDtrilascio.Text = "Data rilascio/installazione"
        Me.lbDtrilascio.Tooltip = ""
        Me.lbDtrilascio.UseMnemonic = False
        '
        'lbDatman1
        '
        Me.lbDatman1.AutoSize = True
        Me.lbDatman1.BackColor = System.Drawing.Color.Transparent
        Me.lbDatman1.Location = New System.Drawing.Point(12, 79)
        Me.lbDatman1.Name = "lbDatman1"
        Me.lbDatman1.NTSDbField = ""
        Me.lbDatman1.Size = New System.Drawing.Size(196, 13)
        Me.lbDatman1.TabIndex = 29
        Me.lbDatman1.Text = "Data ultima attività/manutenzione 1 e 2"
        Me.lbDatman1.Tooltip = ""
        Me.lbDatman1.UseMnemonic = False
        '
        'lbDtacqf
        '
        Me.lbDtacqf.AutoSize = True
        Me.lbDtacqf.BackColor = System.Drawing.Color.Transparent
        Me.lbDtacqf.Location = New System.Drawing.Point(12, 103)
        Me.lbDtacqf.Name = "lbDtacqf"
        Me.lbDtacqf.NTSDbField = ""
        Me.lbDtacqf.Size = New System.Drawing.Size(135, 13)
        Me.lbDtacqf.TabIndex = 30
        Me.lbDtacqf.Text = "Data acquisto dal fornitore"
        Me.lbDtacqf.Tooltip = ""
        Me.lbDtacqf.UseMnemonic = False
        '
        'lbIncarass
        '
        Me.lbIncarass.AutoSize = True
        Me.lbIncarass.BackColor = System.Drawing.Color.Transparent
        Me.lbIncarass.Location = New System.Drawing.Point(12, 127)
        Me.lbIncarass.Name = "lbIncarass"
        Me.lbIncarass.NTSDbField = ""
        Me.lbIncarass.Size = New System.Drawing.Size(106, 13)
        Me.lbIncarass.TabIndex = 31
        Me.lbIncarass.Text = "Operatore incaricato"
        Me.lbIncarass.Tooltip = ""
        Me.lbIncarass.UseMnemonic = False
        '
        'lbQuant
        '
        Me.lbQuant.AutoSize = True
        Me.lbQuant.BackColor = System.Drawing.Color.Transparent
        Me.lbQuant.Location = New System.Drawing.Point(12, 151)
        Me.lbQuant.Name = "lbQuant"
        Me.lbQuant.NTSDbField = ""
        Me.lbQuant.Size = New System.Drawing.Size(49, 13)
        Me.lbQuant.TabIndex = 32
        Me.lbQuant.Text = "Quantità"
        Me.lbQuant.Tooltip = ""
        Me.lbQuant.UseMnemonic = False
        '
        'lbNote
        '
        Me.lbNote.AutoSize = True
        Me.lbNote.BackColor = System.Drawing.Color.Transparent
        Me.lbNote.Location = New System.Drawing.Point(12, 174)
        Me.lbNote.Name = "lbNote"
        Me.lbNote.NTSDbField = ""
        Me.lbNote.Size = New System.Drawing.Size(30, 13)
        Me.lbNote.TabIndex = 33
        Me.lbNote.Text = "Note"
        Me.lbNote.Tooltip = ""
        Me.lbNote.UseMnemonic = False
        '
        'lbDatman2
        '
        Me.lbDatman2.AutoSize = True
        Me.lbDatman2.BackColor = System.Drawing.Color.Transparent
        Me.lbDatman2.Location = New System.Drawing.Point(320, 81)
        Me.lbDatman2.Name = "lbDatman2"
        Me.lbDatman2.NTSDbField = ""
        Me.lbDatman2.Size = New System.Drawing.Size(14, 13)
        Me.lbDatman2.TabIndex = 34
        Me.lbDatman2.Text = "/ "
        Me.lbDatman2.Tooltip = ""
        Me.lbDatman2.UseMnemonic = False
        '
        'fmContratti
        '
        Me.fmContratti.AllowDrop = True
        Me.fmContratti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fmContratti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmContratti.Appearance.Options.UseBackColor = True
        Me.fmContratti.Controls.Add(Me.grVdmg)
        Me.fmContratti.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmContratti.Location = New System.Drawing.Point(6, 261)
        Me.fmContratti.Name = "fmContratti"
        Me.fmContratti.Size = New System.Drawing.Size(648, 206)
        Me.fmContratti.TabIndex = 35
        Me.fmContratti.Text = "Contratti associati all'Articolo/Matricola"
        '
        'grVdmg
        '
        Me.grVdmg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grVdmg.EmbeddedNavigator.Name = ""
        Me.grVdmg.Location = New System.Drawing.Point(2, 20)
        Me.grVdmg.MainView = Me.grvVdmg
        Me.grVdmg.Name = "grVdmg"
        Me.grVdmg.Size = New System.Drawing.Size(644, 184)
        Me.grVdmg.TabIndex = 0
        Me.grVdmg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvVdmg})
        '
        'grvVdmg
        '
        Me.grvVdmg.ActiveFilterEnabled = False
        Me.grvVdmg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.nnc_numcontr, Me.nnc_clifor, Me.nnc_conto, Me.an_descr1, Me.nnc_datascan, Me.nnc_status, Me.nnr_datascad, Me.nnc_codnntc, Me.tb_desnntc, Me.nnc_note})
        Me.grvVdmg.Enabled = True
        Me.grvVdmg.GridControl = Me.grVdmg
        Me.grvVdmg.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvVdmg.MinRowHeight = 14
        Me.grvVdmg.Name = "grvVdmg"
        Me.grvVdmg.NTSAllowDelete = True
        Me.grvVdmg.NTSAllowInsert = True
        Me.grvVdmg.NTSAllowUpdate = True
        Me.grvVdmg.NTSMenuContext = Nothing
        Me.grvVdmg.OptionsCustomization.AllowRowSizing = True
        Me.grvVdmg.OptionsFilter.AllowFilterEditor = False
        Me.grvVdmg.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvVdmg.OptionsNavigation.UseTabKey = False
        Me.grvVdmg.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvVdmg.OptionsView.ColumnAutoWidth = False
        Me.grvVdmg.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvVdmg.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvVdmg.OptionsView.ShowGroupPanel = False
        Me.grvVdmg.RowHeight = 14
        '
        'nnc_numcontr
        '
        Me.nnc_numcontr.AppearanceCell.Options.UseBackColor = True
        Me.nnc_numcontr.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_numcontr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_numcontr.Caption = "N° contratto"
        Me.nnc_numcontr.Enabled = True
        Me.nnc_numcontr.FieldName = "nnc_numcontr"
        Me.nnc_numcontr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_numcontr.Name = "nnc_numcontr"
        Me.nnc_numcontr.NTSRepositoryComboBox = Nothing
        Me.nnc_numcontr.NTSRepositoryItemCheck = Nothing
        Me.nnc_numcontr.NTSRepositoryItemMemo = Nothing
        Me.nnc_numcontr.NTSRepositoryItemText = Nothing
        Me.nnc_numcontr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_numcontr.OptionsFilter.AllowFilter = False
        Me.nnc_numcontr.Visible = True
        Me.nnc_numcontr.VisibleIndex = 0
        '
        'nnc_clifor
        '
        Me.nnc_clifor.AppearanceCell.Options.UseBackColor = True
        Me.nnc_clifor.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_clifor.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_clifor.Caption = "Tipo soggetto"
        Me.nnc_clifor.Enabled = True
        Me.nnc_clifor.FieldName = "nnc_clifor"
        Me.nnc_clifor.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_clifor.Name = "nnc_clifor"
        Me.nnc_clifor.NTSRepositoryComboBox = Nothing
        Me.nnc_clifor.NTSRepositoryItemCheck = Nothing
        Me.nnc_clifor.NTSRepositoryItemMemo = Nothing
        Me.nnc_clifor.NTSRepositoryItemText = Nothing
        Me.nnc_clifor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_clifor.OptionsFilter.AllowFilter = False
        Me.nnc_clifor.Visible = True
        Me.nnc_clifor.VisibleIndex = 1
        '
        'nnc_conto
        '
        Me.nnc_conto.AppearanceCell.Options.UseBackColor = True
        Me.nnc_conto.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_conto.Caption = "Cliente/Fornitore"
        Me.nnc_conto.Enabled = True
        Me.nnc_conto.FieldName = "nnc_conto"
        Me.nnc_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_conto.Name = "nnc_conto"
        Me.nnc_conto.NTSRepositoryComboBox = Nothing
        Me.nnc_conto.NTSRepositoryItemCheck = Nothing
        Me.nnc_conto.NTSRepositoryItemMemo = Nothing
        Me.nnc_conto.NTSRepositoryItemText = Nothing
        Me.nnc_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_conto.OptionsFilter.AllowFilter = False
        Me.nnc_conto.Visible = True
        Me.nnc_conto.VisibleIndex = 2
        '
        'an_descr1
        '
        Me.an_descr1.AppearanceCell.Options.UseBackColor = True
        Me.an_descr1.AppearanceCell.Options.UseTextOptions = True
        Me.an_descr1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.an_descr1.Caption = "Descr. cliente/fornitore"
        Me.an_descr1.Enabled = True
        Me.an_descr1.FieldName = "an_descr1"
        Me.an_descr1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.an_descr1.Name = "an_descr1"
        Me.an_descr1.NTSRepositoryComboBox = Nothing
        Me.an_descr1.NTSRepositoryItemCheck = Nothing
        Me.an_descr1.NTSRepositoryItemMemo = Nothing
        Me.an_descr1.NTSRepositoryItemText = Nothing
        Me.an_descr1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.an_descr1.OptionsFilter.AllowFilter = False
        Me.an_descr1.Visible = True
        Me.an_descr1.VisibleIndex = 3
        '
        'nnc_datascan
        '
        Me.nnc_datascan.AppearanceCell.Options.UseBackColor = True
        Me.nnc_datascan.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_datascan.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_datascan.Caption = "Dt scad. contr."
        Me.nnc_datascan.Enabled = True
        Me.nnc_datascan.FieldName = "nnc_datascan"
        Me.nnc_datascan.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_datascan.Name = "nnc_datascan"
        Me.nnc_datascan.NTSRepositoryComboBox = Nothing
        Me.nnc_datascan.NTSRepositoryItemCheck = Nothing
        Me.nnc_datascan.NTSRepositoryItemMemo = Nothing
        Me.nnc_datascan.NTSRepositoryItemText = Nothing
        Me.nnc_datascan.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_datascan.OptionsFilter.AllowFilter = False
        Me.nnc_datascan.Visible = True
        Me.nnc_datascan.VisibleIndex = 4
        '
        'nnc_status
        '
        Me.nnc_status.AppearanceCell.Options.UseBackColor = True
        Me.nnc_status.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_status.Caption = "Status"
        Me.nnc_status.Enabled = True
        Me.nnc_status.FieldName = "nnc_status"
        Me.nnc_status.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_status.Name = "nnc_status"
        Me.nnc_status.NTSRepositoryComboBox = Nothing
        Me.nnc_status.NTSRepositoryItemCheck = Nothing
        Me.nnc_status.NTSRepositoryItemMemo = Nothing
        Me.nnc_status.NTSRepositoryItemText = Nothing
        Me.nnc_status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_status.OptionsFilter.AllowFilter = False
        Me.nnc_status.Visible = True
        Me.nnc_status.VisibleIndex = 5
        '
        'nnr_datascad
        '
        Me.nnr_datascad.AppearanceCell.Options.UseBackColor = True
        Me.nnr_datascad.AppearanceCell.Options.UseTextOptions = True
        Me.nnr_datascad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnr_datascad.Caption = "Dt scad. att."
        Me.nnr_datascad.Enabled = True
        Me.nnr_datascad.FieldName = "nnr_datascad"
        Me.nnr_datascad.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnr_datascad.Name = "nnr_datascad"
        Me.nnr_datascad.NTSRepositoryComboBox = Nothing
        Me.nnr_datascad.NTSRepositoryItemCheck = Nothing
        Me.nnr_datascad.NTSRepositoryItemMemo = Nothing
        Me.nnr_datascad.NTSRepositoryItemText = Nothing
        Me.nnr_datascad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnr_datascad.OptionsFilter.AllowFilter = False
        Me.nnr_datascad.Visible = True
        Me.nnr_datascad.VisibleIndex = 6
        '
        'nnc_codnntc
        '
        Me.nnc_codnntc.AppearanceCell.Options.UseBackColor = True
        Me.nnc_codnntc.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_codnntc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_codnntc.Caption = "Tipo contratto"
        Me.nnc_codnntc.Enabled = True
        Me.nnc_codnntc.FieldName = "nnc_codnntc"
        Me.nnc_codnntc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_codnntc.Name = "nnc_codnntc"
        Me.nnc_codnntc.NTSRepositoryComboBox = Nothing
        Me.nnc_codnntc.NTSRepositoryItemCheck = Nothing
        Me.nnc_codnntc.NTSRepositoryItemMemo = Nothing
        Me.nnc_codnntc.NTSRepositoryItemText = Nothing
        Me.nnc_codnntc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_codnntc.OptionsFilter.AllowFilter = False
        Me.nnc_codnntc.Visible = True
        Me.nnc_codnntc.VisibleIndex = 7
        '
        'tb_desnntc
        '
        Me.tb_desnntc.AppearanceCell.Options.UseBackColor = True
        Me.tb_desnntc.AppearanceCell.Options.UseTextOptions = True
        Me.tb_desnntc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_desnntc.Caption = "Descr. tipo contr."
        Me.tb_desnntc.Enabled = True
        Me.tb_desnntc.FieldName = "tb_desnntc"
        Me.tb_desnntc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_desnntc.Name = "tb_desnntc"
        Me.tb_desnntc.NTSRepositoryComboBox = Nothing
        Me.tb_desnntc.NTSRepositoryItemCheck = Nothing
        Me.tb_desnntc.NTSRepositoryItemMemo = Nothing
        Me.tb_desnntc.NTSRepositoryItemText = Nothing
        Me.tb_desnntc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_desnntc.OptionsFilter.AllowFilter = False
        Me.tb_desnntc.Visible = True
        Me.tb_desnntc.VisibleIndex = 8
        '
        'nnc_note
        '
        Me.nnc_note.AppearanceCell.Options.UseBackColor = True
        Me.nnc_note.AppearanceCell.Options.UseTextOptions = True
        Me.nnc_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.nnc_note.Caption = "Note"
        Me.nnc_note.Enabled = True
        Me.nnc_note.FieldName = "nnc_note"
        Me.nnc_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.nnc_note.Name = "nnc_note"
        Me.nnc_note.NTSRepositoryComboBox = Nothing
        Me.nnc_note.NTSRepositoryItemCheck = Nothing
        Me.nnc_note.NTSRepositoryItemMemo = Nothing
        Me.nnc_note.NTSRepositoryItemText = Nothing
        Me.nnc_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.nnc_note.OptionsFilter.AllowFilter = False
        Me.nnc_note.Visible = True
        Me.nnc_note.VisibleIndex = 9
        '
        'lbXx_incarass
        '
        Me.lbXx_incarass.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_incarass.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_incarass.Location = New System.Drawing.Point(316, 124)
        Me.lbXx_incarass.Name = "lbXx_incarass"
        Me.lbXx_incarass.NTSDbField = ""
        Me.lbXx_incarass.Size = New System.Drawing.Size(339, 20)
        Me.lbXx_incarass.TabIndex = 36
        Me.lbXx_incarass.Tooltip = ""
        Me.lbXx_incarass.UseMnemonic = False
        '
        'cmdEstensioni
        '
        Me.cmdEstensioni.ImageText = ""
        Me.cmdEstensioni.Location = New System.Drawing.Point(544, 52)
        Me.cmdEstensioni.Name = "cmdEstensioni"
        Me.cmdEstensioni.NTSContextMenu = Nothing
        Me.cmdEstensioni.Size = New System.Drawing.Size(110, 26)
        Me.cmdEstensioni.TabIndex = 37
        Me.cmdEstensioni.Text = "&Estensioni..."
        '
        'cmdProcedi
        '
        Me.cmdProcedi.ImageText = ""
        Me.cmdProcedi.Location = New System.Drawing.Point(544, 78)
        Me.cmdProcedi.Name = "cmdProcedi"
        Me.cmdProcedi.NTSContextMenu = Nothing
        Me.cmdProcedi.Size = New System.Drawing.Size(110, 26)
        Me.cmdProcedi.TabIndex = 38
        Me.cmdProcedi.Text = "&Esci"
        '
        'FRMCSVDMG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(667, 472)
        Me.Controls.Add(Me.cmdProcedi)
        Me.Controls.Add(Me.cmdEstensioni)
        Me.Controls.Add(Me.lbXx_incarass)
        Me.Controls.Add(Me.fmContratti)
        Me.Controls.Add(Me.lbDatman2)
        Me.Controls.Add(Me.lbNote)
        Me.Controls.Add(Me.lbQuant)
        Me.Controls.Add(Me.lbIncarass)
        Me.Controls.Add(Me.lbDtacqf)
        Me.Controls.Add(Me.lbDatman1)
        Me.Controls.Add(Me.lbDtrilascio)
        Me.Controls.Add(Me.edNote)
        Me.Controls.Add(Me.edQuant)
        Me.Controls.Add(Me.edIncarass)
        Me.Controls.Add(Me.edDatman2)
        Me.Controls.Add(Me.edDtacqf)
        Me.Controls.Add(Me.edDatman1)
        Me.Controls.Add(Me.edDtrilascio)
        Me.Controls.Add(Me.lbMatric)
        Me.Controls.Add(Me.lbCodart)
        Me.MinimizeBox = False
        Me.Name = "FRMCSVDMG"
        Me.Text = "DETTAGLIO MATRICOLE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtrilascio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatman1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtacqf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatman2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIncarass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQuant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmContratti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmContratti.ResumeLayout(False)
        CType(Me.grVdmg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvVdmg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
