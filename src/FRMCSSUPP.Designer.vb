Partial Class FRMCSSUPP
    Inherits SytaVan.FRM__CHIL

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Public components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdZoomOpinc = New SytaVan.NTSButton
        Me.pbControlli = New SytaVan.NTSPanel
        Me.lbDesopinc8 = New SytaVan.NTSLabel
        Me.edOpinc8 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc7 = New SytaVan.NTSLabel
        Me.edOpinc7 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc6 = New SytaVan.NTSLabel
        Me.edOpinc6 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc5 = New SytaVan.NTSLabel
        Me.edOpinc5 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc4 = New SytaVan.NTSLabel
        Me.edOpinc4 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc3 = New SytaVan.NTSLabel
        Me.edOpinc3 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc2 = New SytaVan.NTSLabel
        Me.edOpinc2 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc1 = New SytaVan.NTSLabel
        Me.edOpinc1 = New SytaVan.NTSTextBoxNum
        Me.lbAttsupp = New SytaVan.NTSLabel
        Me.lbOpsupp = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pbControlli.SuspendLayout()
        CType(Me.edOpinc8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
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
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdZoomOpinc)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(309, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(121, 243)
        Me.pnPulsanti.TabIndex = 569
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 43)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(97, 26)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(13, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(97, 26)
        Me.cmdOk.TabIndex = 560
        Me.cmdOk.Text = "Ok"
        '
        'cmdZoomOpinc
        '
        Me.cmdZoomOpinc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc.ImageText = ""
        Me.cmdZoomOpinc.Location = New System.Drawing.Point(13, 89)
        Me.cmdZoomOpinc.Name = "cmdZoomOpinc"
        Me.cmdZoomOpinc.NTSContextMenu = Nothing
        Me.cmdZoomOpinc.Size = New System.Drawing.Size(96, 26)
        Me.cmdZoomOpinc.TabIndex = 587
        Me.cmdZoomOpinc.Text = "Disponibili"
        '
        'pbControlli
        '
        Me.pbControlli.AllowDrop = True
        Me.pbControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pbControlli.Appearance.Options.UseBackColor = True
        Me.pbControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbControlli.Controls.Add(Me.lbOpsupp)
        Me.pbControlli.Controls.Add(Me.lbAttsupp)
        Me.pbControlli.Controls.Add(Me.lbDesopinc8)
        Me.pbControlli.Controls.Add(Me.edOpinc8)
        Me.pbControlli.Controls.Add(Me.lbDesopinc7)
        Me.pbControlli.Controls.Add(Me.edOpinc7)
        Me.pbControlli.Controls.Add(Me.lbDesopinc6)
        Me.pbControlli.Controls.Add(Me.edOpinc6)
        Me.pbControlli.Controls.Add(Me.lbDesopinc5)
        Me.pbControlli.Controls.Add(Me.edOpinc5)
        Me.pbControlli.Controls.Add(Me.lbDesopinc4)
        Me.pbControlli.Controls.Add(Me.edOpinc4)
        Me.pbControlli.Controls.Add(Me.lbDesopinc3)
        Me.pbControlli.Controls.Add(Me.edOpinc3)
        Me.pbControlli.Controls.Add(Me.lbDesopinc2)
        Me.pbControlli.Controls.Add(Me.edOpinc2)
        Me.pbControlli.Controls.Add(Me.lbDesopinc1)
        Me.pbControlli.Controls.Add(Me.edOpinc1)
        Me.pbControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbControlli.Location = New System.Drawing.Point(0, 0)
        Me.pbControlli.Name = "pbControlli"
        Me.pbControlli.NTSActiveTrasparency = True
        Me.pbControlli.Size = New System.Drawing.Size(309, 243)
        Me.pbControlli.TabIndex = 570
        Me.pbControlli.Text = "NtsPanel1"
        '
        'lbDesopinc8
        '
        Me.lbDesopinc8.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc8.Location = New System.Drawing.Point(76, 218)
        Me.lbDesopinc8.Name = "lbDesopinc8"
        Me.lbDesopinc8.NTSDbField = ""
        Me.lbDesopinc8.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc8.TabIndex = 605
        Me.lbDesopinc8.Tooltip = ""
        Me.lbDesopinc8.UseMnemonic = False
        '
        'edOpinc8
        '
        Me.edOpinc8.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc8.EditValue = "0"
        Me.edOpinc8.Location = New System.Drawing.Point(12, 218)
        Me.edOpinc8.Name = "edOpinc8"
        Me.edOpinc8.NTSDbField = ""
        Me.edOpinc8.NTSFormat = "0"
        Me.edOpinc8.NTSForzaVisZoom = False
        Me.edOpinc8.NTSOldValue = ""
        Me.edOpinc8.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc8.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc8.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc8.Properties.AutoHeight = False
        Me.edOpinc8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc8.Properties.MaxLength = 65536
        Me.edOpinc8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc8.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc8.TabIndex = 606
        Me.edOpinc8.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc8.TextInt = 0
        '
        'lbDesopinc7
        '
        Me.lbDesopinc7.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc7.Location = New System.Drawing.Point(76, 192)
        Me.lbDesopinc7.Name = "lbDesopinc7"
        Me.lbDesopinc7.NTSDbField = ""
        Me.lbDesopinc7.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc7.TabIndex = 603
        Me.lbDesopinc7.Tooltip = ""
        Me.lbDesopinc7.UseMnemonic = False
        '
        'edOpinc7
        '
        Me.edOpinc7.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc7.EditValue = "0"
        Me.edOpinc7.Location = New System.Drawing.Point(12, 192)
        Me.edOpinc7.Name = "edOpinc7"
        Me.edOpinc7.NTSDbField = ""
        Me.edOpinc7.NTSFormat = "0"
        Me.edOpinc7.NTSForzaVisZoom = False
        Me.edOpinc7.NTSOldValue = ""
        Me.edOpinc7.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc7.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc7.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc7.Properties.AutoHeight = False
        Me.edOpinc7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc7.Properties.MaxLength = 65536
        Me.edOpinc7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc7.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc7.TabIndex = 604
        Me.edOpinc7.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc7.TextInt = 0
        '
        'lbDesopinc6
        '
        Me.lbDesopinc6.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc6.Location = New System.Drawing.Point(76, 166)
        Me.lbDesopinc6.Name = "lbDesopinc6"
        Me.lbDesopinc6.NTSDbField = ""
        Me.lbDesopinc6.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc6.TabIndex = 601
        Me.lbDesopinc6.Tooltip = ""
        Me.lbDesopinc6.UseMnemonic = False
        '
        'edOpinc6
        '
        Me.edOpinc6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc6.EditValue = "0"
        Me.edOpinc6.Location = New System.Drawing.Point(12, 166)
        Me.edOpinc6.Name = "edOpinc6"
        Me.edOpinc6.NTSDbField = ""
        Me.edOpinc6.NTSFormat = "0"
        Me.edOpinc6.NTSForzaVisZoom = False
        Me.edOpinc6.NTSOldValue = ""
        Me.edOpinc6.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc6.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc6.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc6.Properties.AutoHeight = False
        Me.edOpinc6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc6.Properties.MaxLength = 65536
        Me.edOpinc6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc6.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc6.TabIndex = 602
        Me.edOpinc6.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc6.TextInt = 0
        '
        'lbDesopinc5
        '
        Me.lbDesopinc5.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc5.Location = New System.Drawing.Point(76, 140)
        Me.lbDesopinc5.Name = "lbDesopinc5"
        Me.lbDesopinc5.NTSDbField = ""
        Me.lbDesopinc5.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc5.TabIndex = 599
        Me.lbDesopinc5.Tooltip = ""
        Me.lbDesopinc5.UseMnemonic = False
        '
        'edOpinc5
        '
        Me.edOpinc5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc5.EditValue = "0"
        Me.edOpinc5.Location = New System.Drawing.Point(12, 140)
        Me.edOpinc5.Name = "edOpinc5"
        Me.edOpinc5.NTSDbField = ""
        Me.edOpinc5.NTSFormat = "0"
        Me.edOpinc5.NTSForzaVisZoom = False
        Me.edOpinc5.NTSOldValue = ""
        Me.edOpinc5.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc5.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc5.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc5.Properties.AutoHeight = False
        Me.edOpinc5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc5.Properties.MaxLength = 65536
        Me.edOpinc5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc5.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc5.TabIndex = 600
        Me.edOpinc5.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc5.TextInt = 0
        '
        'lbDesopinc4
        '
        Me.lbDesopinc4.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc4.Location = New System.Drawing.Point(76, 97)
        Me.lbDesopinc4.Name = "lbDesopinc4"
        Me.lbDesopinc4.NTSDbField = ""
        Me.lbDesopinc4.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc4.TabIndex = 597
        Me.lbDesopinc4.Tooltip = ""
        Me.lbDesopinc4.UseMnemonic = False
        '
        'edOpinc4
        '
        Me.edOpinc4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc4.EditValue = "0"
        Me.edOpinc4.Location = New System.Drawing.Point(12, 97)
        Me.edOpinc4.Name = "edOpinc4"
        Me.edOpinc4.NTSDbField = ""
        Me.edOpinc4.NTSFormat = "0"
        Me.edOpinc4.NTSForzaVisZoom = False
        Me.edOpinc4.NTSOldValue = ""
        Me.edOpinc4.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc4.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc4.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc4.Properties.AutoHeight = False
        Me.edOpinc4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc4.Properties.MaxLength = 65536
        Me.edOpinc4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc4.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc4.TabIndex = 598
        Me.edOpinc4.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc4.TextInt = 0
        '
        'lbDesopinc3
        '
        Me.lbDesopinc3.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc3.Location = New System.Drawing.Point(76, 71)
        Me.lbDesopinc3.Name = "lbDesopinc3"
        Me.lbDesopinc3.NTSDbField = ""
        Me.lbDesopinc3.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc3.TabIndex = 593
        Me.lbDesopinc3.Tooltip = ""
        Me.lbDesopinc3.UseMnemonic = False
        '
        'edOpinc3
        '
        Me.edOpinc3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc3.EditValue = "0"
        Me.edOpinc3.Location = New System.Drawing.Point(12, 71)
        Me.edOpinc3.Name = "edOpinc3"
        Me.edOpinc3.NTSDbField = ""
        Me.edOpinc3.NTSFormat = "0"
        Me.edOpinc3.NTSForzaVisZoom = False
        Me.edOpinc3.NTSOldValue = ""
        Me.edOpinc3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc3.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc3.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc3.Properties.AutoHeight = False
        Me.edOpinc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc3.Properties.MaxLength = 65536
        Me.edOpinc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc3.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc3.TabIndex = 594
        Me.edOpinc3.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc3.TextInt = 0
        '
        'lbDesopinc2
        '
        Me.lbDesopinc2.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc2.Location = New System.Drawing.Point(76, 45)
        Me.lbDesopinc2.Name = "lbDesopinc2"
        Me.lbDesopinc2.NTSDbField = ""
        Me.lbDesopinc2.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc2.TabIndex = 589
        Me.lbDesopinc2.Tooltip = ""
        Me.lbDesopinc2.UseMnemonic = False
        '
        'edOpinc2
        '
        Me.edOpinc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc2.EditValue = "0"
        Me.edOpinc2.Location = New System.Drawing.Point(12, 45)
        Me.edOpinc2.Name = "edOpinc2"
        Me.edOpinc2.NTSDbField = ""
        Me.edOpinc2.NTSFormat = "0"
        Me.edOpinc2.NTSForzaVisZoom = False
        Me.edOpinc2.NTSOldValue = ""
        Me.edOpinc2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc2.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc2.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc2.Properties.AutoHeight = False
        Me.edOpinc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc2.Properties.MaxLength = 65536
        Me.edOpinc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc2.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc2.TabIndex = 590
        Me.edOpinc2.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc2.TextInt = 0
        '
        'lbDesopinc1
        '
        Me.lbDesopinc1.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc1.Location = New System.Drawing.Point(76, 19)
        Me.lbDesopinc1.Name = "lbDesopinc1"
        Me.lbDesopinc1.NTSDbField = ""
        Me.lbDesopinc1.Size = New System.Drawing.Size(217, 20)
        Me.lbDesopinc1.TabIndex = 585
        Me.lbDesopinc1.Tooltip = ""
        Me.lbDesopinc1.UseMnemonic = False
        '
        'edOpinc1
        '
        Me.edOpinc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc1.EditValue = "0"
        Me.edOpinc1.Location = New System.Drawing.Point(12, 19)
        Me.edOpinc1.Name = "edOpinc1"
        Me.edOpinc1.NTSDbField = ""
        Me.edOpinc1.NTSFormat = "0"
        Me.edOpinc1.NTSForzaVisZoom = False
        Me.edOpinc1.NTSOldValue = ""
        Me.edOpinc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc1.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc1.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc1.Properties.AutoHeight = False
        Me.edOpinc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc1.Properties.MaxLength = 65536
        Me.edOpinc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc1.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc1.TabIndex = 586
        Me.edOpinc1.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc1.TextInt = 0
        '
        'lbAttsupp
        '
        Me.lbAttsupp.AutoSize = True
        Me.lbAttsupp.BackColor = System.Drawing.Color.Transparent
        Me.lbAttsupp.Location = New System.Drawing.Point(9, 124)
        Me.lbAttsupp.Name = "lbAttsupp"
        Me.lbAttsupp.NTSDbField = ""
        Me.lbAttsupp.Size = New System.Drawing.Size(68, 13)
        Me.lbAttsupp.TabIndex = 618
        Me.lbAttsupp.Text = "Attrezzatura"
        Me.lbAttsupp.Tooltip = ""
        Me.lbAttsupp.UseMnemonic = False
        '
        'lbOpsupp
        '
        Me.lbOpsupp.AutoSize = True
        Me.lbOpsupp.BackColor = System.Drawing.Color.Transparent
        Me.lbOpsupp.Location = New System.Drawing.Point(9, 3)
        Me.lbOpsupp.Name = "lbOpsupp"
        Me.lbOpsupp.NTSDbField = ""
        Me.lbOpsupp.Size = New System.Drawing.Size(110, 13)
        Me.lbOpsupp.TabIndex = 619
        Me.lbOpsupp.Text = "Operatori in supporto"
        Me.lbOpsupp.Tooltip = ""
        Me.lbOpsupp.UseMnemonic = False
        '
        'FRMCSSUPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(430, 243)
        Me.Controls.Add(Me.pbControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSUPP"
        Me.Text = "OPERATORI/ATTREZZATURE IN SUPPORTO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pbControlli.ResumeLayout(False)
        Me.pbControlli.PerformLayout()
        CType(Me.edOpinc8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents pbControlli As SytaVan.NTSPanel
    Public WithEvents lbDesopinc4 As SytaVan.NTSLabel
    Public WithEvents edOpinc4 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc3 As SytaVan.NTSLabel
    Public WithEvents edOpinc3 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc2 As SytaVan.NTSLabel
    Public WithEvents edOpinc2 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc As SytaVan.NTSButton
    Public WithEvents lbDesopinc1 As SytaVan.NTSLabel
    Public WithEvents edOpinc1 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc8 As SytaVan.NTSLabel
    Public WithEvents edOpinc8 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc7 As SytaVan.NTSLabel
    Public WithEvents edOpinc7 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc6 As SytaVan.NTSLabel
    Public WithEvents edOpinc6 As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesopinc5 As SytaVan.NTSLabel
    Public WithEvents edOpinc5 As SytaVan.NTSTextBoxNum
    Public WithEvents lbAttsupp As SytaVan.NTSLabel
    Public WithEvents lbOpsupp As SytaVan.NTSLabel
End Class
