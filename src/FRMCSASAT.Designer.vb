Partial Class FRMCSASAT
    Inherits FRM__CHIL

    'Form esegue l'override di Dispose per pulire la lista dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents edCodcal As SytaVan.NTSTextBoxNum
    Public WithEvents lbDescal As SytaVan.NTSLabel
    Public WithEvents lbCodcal As SytaVan.NTSLabel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents pnDaco As SytaVan.NTSPanel
    Public WithEvents lbDatfin As SytaVan.NTSLabel
    Public WithEvents edDatfin As SytaVan.NTSTextBoxData
    Public WithEvents lbDatini As SytaVan.NTSLabel
    Public WithEvents edDatini As SytaVan.NTSTextBoxData
    Public WithEvents lbGiorniInfo As SytaVan.NTSLabel
    Public WithEvents lbGiorni As SytaVan.NTSLabel
    Public WithEvents edGiorni As SytaVan.NTSTextBoxNum

    'Richiesto da Progettazione Windows Form
    Private Sub InitializeComponent()
        Me.edCodcal = New SytaVan.NTSTextBoxNum
        Me.lbDescal = New SytaVan.NTSLabel
        Me.lbCodcal = New SytaVan.NTSLabel
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.pnDaco = New SytaVan.NTSPanel
        Me.lbGiorniInfo = New SytaVan.NTSLabel
        Me.lbGiorni = New SytaVan.NTSLabel
        Me.edGiorni = New SytaVan.NTSTextBoxNum
        Me.lbDatfin = New SytaVan.NTSLabel
        Me.edDatfin = New SytaVan.NTSTextBoxData
        Me.lbDatini = New SytaVan.NTSLabel
        Me.edDatini = New SytaVan.NTSTextBoxData
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodcal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDaco.SuspendLayout()
        CType(Me.edGiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'edCodcal
        '
        Me.edCodcal.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodcal.EditValue = "0"
        Me.edCodcal.Location = New System.Drawing.Point(83, 29)
        Me.edCodcal.Name = "edCodcal"
        Me.edCodcal.NTSDbField = ""
        Me.edCodcal.NTSFormat = "0"
        Me.edCodcal.NTSForzaVisZoom = False
        Me.edCodcal.NTSOldValue = ""
        Me.edCodcal.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodcal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodcal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodcal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodcal.Properties.AutoHeight = False
        Me.edCodcal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodcal.Properties.MaxLength = 65536
        Me.edCodcal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodcal.Size = New System.Drawing.Size(50, 20)
        Me.edCodcal.TabIndex = 24
        '
        'lbDescal
        '
        Me.lbDescal.BackColor = System.Drawing.Color.Transparent
        Me.lbDescal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescal.Location = New System.Drawing.Point(139, 29)
        Me.lbDescal.Name = "lbDescal"
        Me.lbDescal.NTSDbField = ""
        Me.lbDescal.Size = New System.Drawing.Size(398, 20)
        Me.lbDescal.TabIndex = 25
        Me.lbDescal.Tooltip = ""
        Me.lbDescal.UseMnemonic = False
        '
        'lbCodcal
        '
        Me.lbCodcal.AutoSize = True
        Me.lbCodcal.BackColor = System.Drawing.Color.Transparent
        Me.lbCodcal.Location = New System.Drawing.Point(13, 32)
        Me.lbCodcal.Name = "lbCodcal"
        Me.lbCodcal.NTSDbField = ""
        Me.lbCodcal.Size = New System.Drawing.Size(58, 13)
        Me.lbCodcal.TabIndex = 26
        Me.lbCodcal.Text = "Calendario"
        Me.lbCodcal.Tooltip = ""
        Me.lbCodcal.UseMnemonic = False
        '
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(545, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(154, 132)
        Me.pnPulsanti.TabIndex = 113
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(5, 29)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(146, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(5, 58)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'pnDaco
        '
        Me.pnDaco.AllowDrop = True
        Me.pnDaco.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDaco.Appearance.Options.UseBackColor = True
        Me.pnDaco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDaco.Controls.Add(Me.lbGiorniInfo)
        Me.pnDaco.Controls.Add(Me.lbGiorni)
        Me.pnDaco.Controls.Add(Me.edGiorni)
        Me.pnDaco.Controls.Add(Me.lbDatfin)
        Me.pnDaco.Controls.Add(Me.edDatfin)
        Me.pnDaco.Controls.Add(Me.lbDatini)
        Me.pnDaco.Controls.Add(Me.edDatini)
        Me.pnDaco.Controls.Add(Me.lbCodcal)
        Me.pnDaco.Controls.Add(Me.lbDescal)
        Me.pnDaco.Controls.Add(Me.edCodcal)
        Me.pnDaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDaco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDaco.Location = New System.Drawing.Point(0, 0)
        Me.pnDaco.Name = "pnDaco"
        Me.pnDaco.NTSActiveTrasparency = True
        Me.pnDaco.Size = New System.Drawing.Size(545, 132)
        Me.pnDaco.TabIndex = 2
        Me.pnDaco.Text = "NtsPanel1"
        '
        'lbGiorniInfo
        '
        Me.lbGiorniInfo.AutoSize = True
        Me.lbGiorniInfo.BackColor = System.Drawing.Color.Transparent
        Me.lbGiorniInfo.Location = New System.Drawing.Point(148, 98)
        Me.lbGiorniInfo.Name = "lbGiorniInfo"
        Me.lbGiorniInfo.NTSDbField = ""
        Me.lbGiorniInfo.Size = New System.Drawing.Size(251, 13)
        Me.lbGiorniInfo.TabIndex = 41
        Me.lbGiorniInfo.Text = "(0 = tutte le giornate del calendario, nell'intervallo)"
        Me.lbGiorniInfo.Tooltip = ""
        Me.lbGiorniInfo.UseMnemonic = False
        '
        'lbGiorni
        '
        Me.lbGiorni.AutoSize = True
        Me.lbGiorni.BackColor = System.Drawing.Color.Transparent
        Me.lbGiorni.Location = New System.Drawing.Point(13, 98)
        Me.lbGiorni.Name = "lbGiorni"
        Me.lbGiorni.NTSDbField = ""
        Me.lbGiorni.Size = New System.Drawing.Size(34, 13)
        Me.lbGiorni.TabIndex = 40
        Me.lbGiorni.Text = "Giorni"
        Me.lbGiorni.Tooltip = ""
        Me.lbGiorni.UseMnemonic = False
        '
        'edGiorni
        '
        Me.edGiorni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edGiorni.EditValue = "0"
        Me.edGiorni.Location = New System.Drawing.Point(83, 95)
        Me.edGiorni.Name = "edGiorni"
        Me.edGiorni.NTSDbField = ""
        Me.edGiorni.NTSFormat = "0"
        Me.edGiorni.NTSForzaVisZoom = False
        Me.edGiorni.NTSOldValue = ""
        Me.edGiorni.Properties.Appearance.Options.UseTextOptions = True
        Me.edGiorni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGiorni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edGiorni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edGiorni.Properties.AutoHeight = False
        Me.edGiorni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGiorni.Properties.MaxLength = 65536
        Me.edGiorni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edGiorni.Size = New System.Drawing.Size(50, 20)
        Me.edGiorni.TabIndex = 39
        '
        'lbDatfin
        '
        Me.lbDatfin.AutoSize = True
        Me.lbDatfin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatfin.Location = New System.Drawing.Point(13, 76)
        Me.lbDatfin.Name = "lbDatfin"
        Me.lbDatfin.NTSDbField = ""
        Me.lbDatfin.Size = New System.Drawing.Size(16, 13)
        Me.lbDatfin.TabIndex = 38
        Me.lbDatfin.Text = "Al"
        Me.lbDatfin.Tooltip = ""
        Me.lbDatfin.UseMnemonic = False
        '
        'edDatfin
        '
        Me.edDatfin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatfin.Location = New System.Drawing.Point(83, 73)
        Me.edDatfin.Name = "edDatfin"
        Me.edDatfin.NTSDbField = ""
        Me.edDatfin.NTSForzaVisZoom = False
        Me.edDatfin.NTSOldValue = ""
        Me.edDatfin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatfin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatfin.Properties.AutoHeight = False
        Me.edDatfin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatfin.Properties.MaxLength = 65536
        Me.edDatfin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatfin.Size = New System.Drawing.Size(89, 20)
        Me.edDatfin.TabIndex = 37
        '
        'lbDatini
        '
        Me.lbDatini.AutoSize = True
        Me.lbDatini.BackColor = System.Drawing.Color.Transparent
        Me.lbDatini.Location = New System.Drawing.Point(13, 54)
        Me.lbDatini.Name = "lbDatini"
        Me.lbDatini.NTSDbField = ""
        Me.lbDatini.Size = New System.Drawing.Size(22, 13)
        Me.lbDatini.TabIndex = 36
        Me.lbDatini.Text = "Dal"
        Me.lbDatini.Tooltip = ""
        Me.lbDatini.UseMnemonic = False
        '
        'edDatini
        '
        Me.edDatini.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatini.Location = New System.Drawing.Point(83, 51)
        Me.edDatini.Name = "edDatini"
        Me.edDatini.NTSDbField = ""
        Me.edDatini.NTSForzaVisZoom = False
        Me.edDatini.NTSOldValue = ""
        Me.edDatini.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatini.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatini.Properties.AutoHeight = False
        Me.edDatini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatini.Properties.MaxLength = 65536
        Me.edDatini.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatini.Size = New System.Drawing.Size(89, 20)
        Me.edDatini.TabIndex = 35
        '
        'FRMCSASAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(699, 132)
        Me.Controls.Add(Me.pnDaco)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSASAT"
        Me.Text = "CREAZIONE ATTIVITA' DA SVOLGERE DA CALENDARIO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodcal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDaco.ResumeLayout(False)
        Me.pnDaco.PerformLayout()
        CType(Me.edGiorni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
