Partial Class FRMCSVDLE
    Inherits SytaVan.FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdEstensioni As SytaVan.NTSButton
    Public WithEvents cmdProcedi As SytaVan.NTSButton
    Public WithEvents lbDescr As SytaVan.NTSLabel
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents lbDesstato As SytaVan.NTSLabel
    Public WithEvents lbCapCittaProv As SytaVan.NTSLabel
    Public WithEvents edIndir As SytaVan.NTSTextBoxStr
    Public WithEvents lbIndir As SytaVan.NTSLabel
    Public WithEvents lbEmail As SytaVan.NTSLabel
    Public WithEvents lbCell As SytaVan.NTSLabel
    Public WithEvents lbFaxtlx As SytaVan.NTSLabel
    Public WithEvents lbTelef As SytaVan.NTSLabel
    Public WithEvents lbStato As SytaVan.NTSLabel
    Public WithEvents lbContatt As SytaVan.NTSLabel
    Public WithEvents edProv As SytaVan.NTSTextBoxStr
    Public WithEvents edCitta As SytaVan.NTSTextBoxStr
    Public WithEvents edCap As SytaVan.NTSTextBoxStr
    Public WithEvents lbSlah2 As SytaVan.NTSLabel
    Public WithEvents lbSlah1 As SytaVan.NTSLabel
    Public WithEvents edStato As SytaVan.NTSTextBoxStr
    Public WithEvents edTelef As SytaVan.NTSTextBoxStr
    Public WithEvents edFaxtlx As SytaVan.NTSTextBoxStr
    Public WithEvents edCell As SytaVan.NTSTextBoxStr
    Public WithEvents edContatt As SytaVan.NTSTextBoxStr
    Public WithEvents edEmail As SytaVan.NTSTextBoxStr
    Public WithEvents lbXxCoddest As SytaVan.NTSLabel
    Public WithEvents lbXxConto As SytaVan.NTSLabel
    Public WithEvents edCoddest As SytaVan.NTSTextBoxNum
    Public WithEvents edConto As SytaVan.NTSTextBoxNum
    Public WithEvents lbCoddest As SytaVan.NTSLabel
    Public WithEvents lbConto As SytaVan.NTSLabel

    Private Sub InitializeComponent()

        Me.pnPulsanti = New SytaVan.NTSPanel()
        Me.cmdEstensioni = New SytaVan.NTSButton()
        Me.cmdProcedi = New SytaVan.NTSButton()
        Me.lbDescr = New SytaVan.NTSLabel()
        Me.pnControlli = New SytaVan.NTSPanel()
        Me.lbXxCoddest = New SytaVan.NTSLabel()
        Me.lbXxConto = New SytaVan.NTSLabel()
        Me.edCoddest = New SytaVan.NTSTextBoxNum()
        Me.edConto = New SytaVan.NTSTextBoxNum()
        Me.lbCoddest = New SytaVan.NTSLabel()
        Me.lbConto = New SytaVan.NTSLabel()
        Me.edContatt = New SytaVan.NTSTextBoxStr()
        Me.edEmail = New SytaVan.NTSTextBoxStr()
        Me.edCell = New SytaVan.NTSTextBoxStr()
        Me.edFaxtlx = New SytaVan.NTSTextBoxStr()
        Me.edTelef = New SytaVan.NTSTextBoxStr()
        Me.edStato = New SytaVan.NTSTextBoxStr()
        Me.lbSlah2 = New SytaVan.NTSLabel()
        Me.lbSlah1 = New SytaVan.NTSLabel()
        Me.lbDesstato = New SytaVan.NTSLabel()
        Me.edProv = New SytaVan.NTSTextBoxStr()
        Me.edCitta = New SytaVan.NTSTextBoxStr()
        Me.edCap = New SytaVan.NTSTextBoxStr()
        Me.lbContatt = New SytaVan.NTSLabel()
        Me.lbEmail = New SytaVan.NTSLabel()
        Me.lbCell = New SytaVan.NTSLabel()
        Me.lbFaxtlx = New SytaVan.NTSLabel()
        Me.lbTelef = New SytaVan.NTSLabel()
        Me.lbStato = New SytaVan.NTSLabel()
        Me.lbCapCittaProv = New SytaVan.NTSLabel()
        Me.edIndir = New SytaVan.NTSTextBoxStr()
        Me.lbIndir = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContatt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFaxtlx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdEstensioni)
        Me.pnPulsanti.Controls.Add(Me.cmdProcedi)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Location = New System.Drawing.Point(703, 34)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(126, 193)
        Me.pnPulsanti.TabIndex = 130
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdEstensioni
        '
        Me.cmdEstensioni.ImageText = ""
        Me.cmdEstensioni.Location = New System.Drawing.Point(3, 4)
        Me.cmdEstensioni.Name = "cmdEstensioni"
        Me.cmdEstensioni.NTSContextMenu = Nothing
        Me.cmdEstensioni.Size = New System.Drawing.Size(116, 26)
        Me.cmdEstensioni.TabIndex = 127
        Me.cmdEstensioni.Text = "&Estensioni..."
        '
        'cmdProcedi
        '
        Me.cmdProcedi.ImageText = ""
        Me.cmdProcedi.Location = New System.Drawing.Point(3, 154)
        Me.cmdProcedi.Name = "cmdProcedi"
        Me.cmdProcedi.NTSContextMenu = Nothing
        Me.cmdProcedi.Size = New System.Drawing.Size(116, 26)
        Me.cmdProcedi.TabIndex = 128
        Me.cmdProcedi.Text = "&Procedi"
        '
        'lbDescr
        '
        Me.lbDescr.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lbDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbDescr.ForeColor = System.Drawing.Color.Yellow
        Me.lbDescr.Location = New System.Drawing.Point(12, 9)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.NTSDbField = ""
        Me.lbDescr.Size = New System.Drawing.Size(810, 19)
        Me.lbDescr.TabIndex = 131
        Me.lbDescr.Tooltip = ""
        Me.lbDescr.UseMnemonic = False
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.lbXxCoddest)
        Me.pnControlli.Controls.Add(Me.lbXxConto)
        Me.pnControlli.Controls.Add(Me.edCoddest)
        Me.pnControlli.Controls.Add(Me.edConto)
        Me.pnControlli.Controls.Add(Me.lbCoddest)
        Me.pnControlli.Controls.Add(Me.lbConto)
        Me.pnControlli.Controls.Add(Me.edContatt)
        Me.pnControlli.Controls.Add(Me.edEmail)
        Me.pnControlli.Controls.Add(Me.edCell)
        Me.pnControlli.Controls.Add(Me.edFaxtlx)
        Me.pnControlli.Controls.Add(Me.edTelef)
        Me.pnControlli.Controls.Add(Me.edStato)
        Me.pnControlli.Controls.Add(Me.lbSlah2)
        Me.pnControlli.Controls.Add(Me.lbSlah1)
        Me.pnControlli.Controls.Add(Me.lbDesstato)
        Me.pnControlli.Controls.Add(Me.edProv)
        Me.pnControlli.Controls.Add(Me.edCitta)
        Me.pnControlli.Controls.Add(Me.edCap)
        Me.pnControlli.Controls.Add(Me.lbContatt)
        Me.pnControlli.Controls.Add(Me.lbEmail)
        Me.pnControlli.Controls.Add(Me.lbCell)
        Me.pnControlli.Controls.Add(Me.lbFaxtlx)
        Me.pnControlli.Controls.Add(Me.lbTelef)
        Me.pnControlli.Controls.Add(Me.lbStato)
        Me.pnControlli.Controls.Add(Me.lbCapCittaProv)
        Me.pnControlli.Controls.Add(Me.edIndir)
        Me.pnControlli.Controls.Add(Me.lbIndir)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Location = New System.Drawing.Point(12, 31)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(685, 233)
        Me.pnControlli.TabIndex = 132
        Me.pnControlli.Text = "NtsPanel1"
        '
        'lbXxCoddest
        '
        Me.lbXxCoddest.BackColor = System.Drawing.Color.Transparent
        Me.lbXxCoddest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXxCoddest.Location = New System.Drawing.Point(244, 202)
        Me.lbXxCoddest.Name = "lbXxCoddest"
        Me.lbXxCoddest.NTSDbField = ""
        Me.lbXxCoddest.Size = New System.Drawing.Size(427, 20)
        Me.lbXxCoddest.TabIndex = 148
        Me.lbXxCoddest.Tooltip = ""
        Me.lbXxCoddest.UseMnemonic = False
        '
        'lbXxConto
        '
        Me.lbXxConto.BackColor = System.Drawing.Color.Transparent
        Me.lbXxConto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXxConto.Location = New System.Drawing.Point(244, 180)
        Me.lbXxConto.Name = "lbXxConto"
        Me.lbXxConto.NTSDbField = ""
        Me.lbXxConto.Size = New System.Drawing.Size(427, 20)
        Me.lbXxConto.TabIndex = 147
        Me.lbXxConto.Tooltip = ""
        Me.lbXxConto.UseMnemonic = False
        '
        'edCoddest
        '
        Me.edCoddest.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCoddest.Enabled = False
        Me.edCoddest.Location = New System.Drawing.Point(138, 202)
        Me.edCoddest.Name = "edCoddest"
        Me.edCoddest.NTSDbField = ""
        Me.edCoddest.NTSFormat = "0"
        Me.edCoddest.NTSForzaVisZoom = False
        Me.edCoddest.NTSOldValue = ""
        Me.edCoddest.Properties.Appearance.Options.UseTextOptions = True
        Me.edCoddest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCoddest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCoddest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCoddest.Properties.AutoHeight = False
        Me.edCoddest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCoddest.Properties.MaxLength = 65536
        Me.edCoddest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCoddest.Size = New System.Drawing.Size(100, 20)
        Me.edCoddest.TabIndex = 146
        '
        'edConto
        '
        Me.edConto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edConto.Enabled = False
        Me.edConto.Location = New System.Drawing.Point(138, 180)
        Me.edConto.Name = "edConto"
        Me.edConto.NTSDbField = ""
        Me.edConto.NTSFormat = "0"
        Me.edConto.NTSForzaVisZoom = False
        Me.edConto.NTSOldValue = ""
        Me.edConto.Properties.Appearance.Options.UseTextOptions = True
        Me.edConto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edConto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edConto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edConto.Properties.AutoHeight = False
        Me.edConto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edConto.Properties.MaxLength = 65536
        Me.edConto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edConto.Size = New System.Drawing.Size(100, 20)
        Me.edConto.TabIndex = 145
        '
        'lbCoddest
        '
        Me.lbCoddest.AutoSize = True
        Me.lbCoddest.BackColor = System.Drawing.Color.Transparent
        Me.lbCoddest.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbCoddest.Location = New System.Drawing.Point(6, 205)
        Me.lbCoddest.Name = "lbCoddest"
        Me.lbCoddest.NTSDbField = ""
        Me.lbCoddest.Size = New System.Drawing.Size(106, 13)
        Me.lbCoddest.TabIndex = 144
        Me.lbCoddest.Text = "Destinazione diversa"
        Me.lbCoddest.Tooltip = ""
        Me.lbCoddest.UseMnemonic = False
        '
        'lbConto
        '
        Me.lbConto.AutoSize = True
        Me.lbConto.BackColor = System.Drawing.Color.Transparent
        Me.lbConto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbConto.Location = New System.Drawing.Point(6, 183)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.NTSDbField = ""
        Me.lbConto.Size = New System.Drawing.Size(74, 13)
        Me.lbConto.TabIndex = 143
        Me.lbConto.Text = "Numero conto"
        Me.lbConto.Tooltip = ""
        Me.lbConto.UseMnemonic = False
        '
        'edContatt
        '
        Me.edContatt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContatt.Enabled = False
        Me.edContatt.Location = New System.Drawing.Point(138, 157)
        Me.edContatt.Name = "edContatt"
        Me.edContatt.NTSDbField = ""
        Me.edContatt.NTSForzaVisZoom = False
        Me.edContatt.NTSOldValue = ""
        Me.edContatt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edContatt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edContatt.Properties.AutoHeight = False
        Me.edContatt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContatt.Properties.MaxLength = 65536
        Me.edContatt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContatt.Size = New System.Drawing.Size(346, 20)
        Me.edContatt.TabIndex = 142
        '
        'edEmail
        '
        Me.edEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEmail.Enabled = False
        Me.edEmail.Location = New System.Drawing.Point(138, 135)
        Me.edEmail.Name = "edEmail"
        Me.edEmail.NTSDbField = ""
        Me.edEmail.NTSForzaVisZoom = False
        Me.edEmail.NTSOldValue = ""
        Me.edEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEmail.Properties.AutoHeight = False
        Me.edEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEmail.Properties.MaxLength = 65536
        Me.edEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEmail.Size = New System.Drawing.Size(346, 20)
        Me.edEmail.TabIndex = 141
        '
        'edCell
        '
        Me.edCell.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCell.Enabled = False
        Me.edCell.Location = New System.Drawing.Point(138, 113)
        Me.edCell.Name = "edCell"
        Me.edCell.NTSDbField = ""
        Me.edCell.NTSForzaVisZoom = False
        Me.edCell.NTSOldValue = ""
        Me.edCell.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCell.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCell.Properties.AutoHeight = False
        Me.edCell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCell.Properties.MaxLength = 65536
        Me.edCell.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCell.Size = New System.Drawing.Size(346, 20)
        Me.edCell.TabIndex = 140
        '
        'edFaxtlx
        '
        Me.edFaxtlx.Cursor = System.Windows.Forms.Cursors.Default
        Me.edFaxtlx.Enabled = False
        Me.edFaxtlx.Location = New System.Drawing.Point(138, 91)
        Me.edFaxtlx.Name = "edFaxtlx"
        Me.edFaxtlx.NTSDbField = ""
        Me.edFaxtlx.NTSForzaVisZoom = False
        Me.edFaxtlx.NTSOldValue = ""
        Me.edFaxtlx.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edFaxtlx.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edFaxtlx.Properties.AutoHeight = False
        Me.edFaxtlx.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edFaxtlx.Properties.MaxLength = 65536
        Me.edFaxtlx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edFaxtlx.Size = New System.Drawing.Size(346, 20)
        Me.edFaxtlx.TabIndex = 139
        '
        'edTelef
        '
        Me.edTelef.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTelef.Enabled = False
        Me.edTelef.Location = New System.Drawing.Point(138, 69)
        Me.edTelef.Name = "edTelef"
        Me.edTelef.NTSDbField = ""
        Me.edTelef.NTSForzaVisZoom = False
        Me.edTelef.NTSOldValue = ""
        Me.edTelef.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTelef.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTelef.Properties.AutoHeight = False
        Me.edTelef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTelef.Properties.MaxLength = 65536
        Me.edTelef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTelef.Size = New System.Drawing.Size(346, 20)
        Me.edTelef.TabIndex = 138
        '
        'edStato
        '
        Me.edStato.Cursor = System.Windows.Forms.Cursors.Default
        Me.edStato.Enabled = False
        Me.edStato.Location = New System.Drawing.Point(138, 47)
        Me.edStato.Name = "edStato"
        Me.edStato.NTSDbField = ""
        Me.edStato.NTSForzaVisZoom = False
        Me.edStato.NTSOldValue = ""
        Me.edStato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edStato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edStato.Properties.AutoHeight = False
        Me.edStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edStato.Properties.MaxLength = 65536
        Me.edStato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edStato.Size = New System.Drawing.Size(44, 20)
        Me.edStato.TabIndex = 137
        '
        'lbSlah2
        '
        Me.lbSlah2.AutoSize = True
        Me.lbSlah2.BackColor = System.Drawing.Color.Transparent
        Me.lbSlah2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbSlah2.Location = New System.Drawing.Point(600, 28)
        Me.lbSlah2.Name = "lbSlah2"
        Me.lbSlah2.NTSDbField = ""
        Me.lbSlah2.Size = New System.Drawing.Size(17, 13)
        Me.lbSlah2.TabIndex = 136
        Me.lbSlah2.Text = " / "
        Me.lbSlah2.Tooltip = ""
        Me.lbSlah2.UseMnemonic = False
        '
        'lbSlah1
        '
        Me.lbSlah1.AutoSize = True
        Me.lbSlah1.BackColor = System.Drawing.Color.Transparent
        Me.lbSlah1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbSlah1.Location = New System.Drawing.Point(216, 28)
        Me.lbSlah1.Name = "lbSlah1"
        Me.lbSlah1.NTSDbField = ""
        Me.lbSlah1.Size = New System.Drawing.Size(17, 13)
        Me.lbSlah1.TabIndex = 135
        Me.lbSlah1.Text = " / "
        Me.lbSlah1.Tooltip = ""
        Me.lbSlah1.UseMnemonic = False
        '
        'lbDesstato
        '
        Me.lbDesstato.BackColor = System.Drawing.Color.Transparent
        Me.lbDesstato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesstato.Location = New System.Drawing.Point(188, 47)
        Me.lbDesstato.Name = "lbDesstato"
        Me.lbDesstato.NTSDbField = ""
        Me.lbDesstato.Size = New System.Drawing.Size(406, 20)
        Me.lbDesstato.TabIndex = 125
        Me.lbDesstato.Tooltip = ""
        Me.lbDesstato.UseMnemonic = False
        '
        'edProv
        '
        Me.edProv.Cursor = System.Windows.Forms.Cursors.Default
        Me.edProv.Enabled = False
        Me.edProv.Location = New System.Drawing.Point(623, 25)
        Me.edProv.Name = "edProv"
        Me.edProv.NTSDbField = ""
        Me.edProv.NTSForzaVisZoom = False
        Me.edProv.NTSOldValue = ""
        Me.edProv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProv.Properties.AutoHeight = False
        Me.edProv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProv.Properties.MaxLength = 65536
        Me.edProv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edProv.Size = New System.Drawing.Size(48, 20)
        Me.edProv.TabIndex = 134
        '
        'edCitta
        '
        Me.edCitta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCitta.Enabled = False
        Me.edCitta.Location = New System.Drawing.Point(239, 25)
        Me.edCitta.Name = "edCitta"
        Me.edCitta.NTSDbField = ""
        Me.edCitta.NTSForzaVisZoom = False
        Me.edCitta.NTSOldValue = ""
        Me.edCitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCitta.Properties.AutoHeight = False
        Me.edCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCitta.Properties.MaxLength = 65536
        Me.edCitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCitta.Size = New System.Drawing.Size(355, 20)
        Me.edCitta.TabIndex = 133
        '
        'edCap
        '
        Me.edCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCap.Enabled = False
        Me.edCap.Location = New System.Drawing.Point(138, 25)
        Me.edCap.Name = "edCap"
        Me.edCap.NTSDbField = ""
        Me.edCap.NTSForzaVisZoom = False
        Me.edCap.NTSOldValue = ""
        Me.edCap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCap.Properties.AutoHeight = False
        Me.edCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCap.Properties.MaxLength = 65536
        Me.edCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCap.Size = New System.Drawing.Size(72, 20)
        Me.edCap.TabIndex = 132
        '
        'lbContatt
        '
        Me.lbContatt.AutoSize = True
        Me.lbContatt.BackColor = System.Drawing.Color.Transparent
        Me.lbContatt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbContatt.Location = New System.Drawing.Point(6, 160)
        Me.lbContatt.Name = "lbContatt"
        Me.lbContatt.NTSDbField = ""
        Me.lbContatt.Size = New System.Drawing.Size(50, 13)
        Me.lbContatt.TabIndex = 131
        Me.lbContatt.Text = "Contatto"
        Me.lbContatt.Tooltip = ""
        Me.lbContatt.UseMnemonic = False
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.BackColor = System.Drawing.Color.Transparent
        Me.lbEmail.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbEmail.Location = New System.Drawing.Point(6, 138)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.NTSDbField = ""
        Me.lbEmail.Size = New System.Drawing.Size(35, 13)
        Me.lbEmail.TabIndex = 130
        Me.lbEmail.Text = "E-mail"
        Me.lbEmail.Tooltip = ""
        Me.lbEmail.UseMnemonic = False
        '
        'lbCell
        '
        Me.lbCell.AutoSize = True
        Me.lbCell.BackColor = System.Drawing.Color.Transparent
        Me.lbCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbCell.Location = New System.Drawing.Point(6, 116)
        Me.lbCell.Name = "lbCell"
        Me.lbCell.NTSDbField = ""
        Me.lbCell.Size = New System.Drawing.Size(48, 13)
        Me.lbCell.TabIndex = 129
        Me.lbCell.Text = "Cellulare"
        Me.lbCell.Tooltip = ""
        Me.lbCell.UseMnemonic = False
        '
        'lbFaxtlx
        '
        Me.lbFaxtlx.AutoSize = True
        Me.lbFaxtlx.BackColor = System.Drawing.Color.Transparent
        Me.lbFaxtlx.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbFaxtlx.Location = New System.Drawing.Point(6, 94)
        Me.lbFaxtlx.Name = "lbFaxtlx"
        Me.lbFaxtlx.NTSDbField = ""
        Me.lbFaxtlx.Size = New System.Drawing.Size(25, 13)
        Me.lbFaxtlx.TabIndex = 128
        Me.lbFaxtlx.Text = "Fax"
        Me.lbFaxtlx.Tooltip = ""
        Me.lbFaxtlx.UseMnemonic = False
        '
        'lbTelef
        '
        Me.lbTelef.AutoSize = True
        Me.lbTelef.BackColor = System.Drawing.Color.Transparent
        Me.lbTelef.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbTelef.Location = New System.Drawing.Point(6, 72)
        Me.lbTelef.Name = "lbTelef"
        Me.lbTelef.NTSDbField = ""
        Me.lbTelef.Size = New System.Drawing.Size(49, 13)
        Me.lbTelef.TabIndex = 127
        Me.lbTelef.Text = "Telefono"
        Me.lbTelef.Tooltip = ""
        Me.lbTelef.UseMnemonic = False
        '
        'lbStato
        '
        Me.lbStato.AutoSize = True
        Me.lbStato.BackColor = System.Drawing.Color.Transparent
        Me.lbStato.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbStato.Location = New System.Drawing.Point(6, 50)
        Me.lbStato.Name = "lbStato"
        Me.lbStato.NTSDbField = ""
        Me.lbStato.Size = New System.Drawing.Size(33, 13)
        Me.lbStato.TabIndex = 126
        Me.lbStato.Text = "Stato"
        Me.lbStato.Tooltip = ""
        Me.lbStato.UseMnemonic = False
        '
        'lbCapCittaProv
        '
        Me.lbCapCittaProv.AutoSize = True
        Me.lbCapCittaProv.BackColor = System.Drawing.Color.Transparent
        Me.lbCapCittaProv.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbCapCittaProv.Location = New System.Drawing.Point(6, 28)
        Me.lbCapCittaProv.Name = "lbCapCittaProv"
        Me.lbCapCittaProv.NTSDbField = ""
        Me.lbCapCittaProv.Size = New System.Drawing.Size(109, 13)
        Me.lbCapCittaProv.TabIndex = 122
        Me.lbCapCittaProv.Text = "C.A.P/Città/Provincia"
        Me.lbCapCittaProv.Tooltip = ""
        Me.lbCapCittaProv.UseMnemonic = False
        '
        'edIndir
        '
        Me.edIndir.Cursor = System.Windows.Forms.Cursors.Default
        Me.edIndir.Enabled = False
        Me.edIndir.Location = New System.Drawing.Point(138, 3)
        Me.edIndir.Name = "edIndir"
        Me.edIndir.NTSDbField = ""
        Me.edIndir.NTSForzaVisZoom = False
        Me.edIndir.NTSOldValue = ""
        Me.edIndir.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edIndir.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edIndir.Properties.AutoHeight = False
        Me.edIndir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edIndir.Properties.MaxLength = 65536
        Me.edIndir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edIndir.Size = New System.Drawing.Size(533, 20)
        Me.edIndir.TabIndex = 123
        '
        'lbIndir
        '
        Me.lbIndir.AutoSize = True
        Me.lbIndir.BackColor = System.Drawing.Color.Transparent
        Me.lbIndir.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lbIndir.Location = New System.Drawing.Point(6, 6)
        Me.lbIndir.Name = "lbIndir"
        Me.lbIndir.NTSDbField = ""
        Me.lbIndir.Size = New System.Drawing.Size(47, 13)
        Me.lbIndir.TabIndex = 124
        Me.lbIndir.Text = "Indirizzo"
        Me.lbIndir.Tooltip = ""
        Me.lbIndir.UseMnemonic = False
        '
        'FRMCSVDLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(832, 276)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.lbDescr)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSVDLE"
        Me.Text = "VISUALIZZAZIONE DATI LEAD"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContatt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFaxtlx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
