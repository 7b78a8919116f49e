Imports NS = SytaVan

Partial Class FRMCSNUOF
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.pnNuof = New SytaVan.NTSPanel
        Me.edData = New SytaVan.NTSTextBoxData
        Me.lbData = New SytaVan.NTSLabel
        Me.lbSerie = New SytaVan.NTSLabel
        Me.lbAnno = New SytaVan.NTSLabel
        Me.edSerie = New SytaVan.NTSTextBoxStr
        Me.edAnno = New SytaVan.NTSTextBoxNum
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.pnPulsanti = New SytaVan.NTSPanel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnNuof, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnNuof.SuspendLayout()
        CType(Me.edData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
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
        'pnNuof
        '
        Me.pnNuof.AllowDrop = True
        Me.pnNuof.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnNuof.Appearance.Options.UseBackColor = True
        Me.pnNuof.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnNuof.Controls.Add(Me.edData)
        Me.pnNuof.Controls.Add(Me.lbData)
        Me.pnNuof.Controls.Add(Me.lbSerie)
        Me.pnNuof.Controls.Add(Me.lbAnno)
        Me.pnNuof.Controls.Add(Me.edSerie)
        Me.pnNuof.Controls.Add(Me.edAnno)
        Me.pnNuof.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnNuof.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnNuof.Location = New System.Drawing.Point(0, 0)
        Me.pnNuof.Name = "pnNuof"
        Me.pnNuof.NTSActiveTrasparency = True
        Me.pnNuof.Size = New System.Drawing.Size(236, 77)
        Me.pnNuof.TabIndex = 0
        Me.pnNuof.Text = "NtsPanel1"
        '
        'edData
        '
        Me.edData.Cursor = System.Windows.Forms.Cursors.Default
        Me.edData.EditValue = "01/01/1900"
        Me.edData.Location = New System.Drawing.Point(80, 17)
        Me.edData.Name = "edData"
        Me.edData.NTSDbField = ""
        Me.edData.NTSForzaVisZoom = False
        Me.edData.NTSOldValue = ""
        Me.edData.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edData.Properties.Appearance.Options.UseBackColor = True
        Me.edData.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edData.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edData.Properties.AutoHeight = False
        Me.edData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edData.Properties.MaxLength = 65536
        Me.edData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edData.Size = New System.Drawing.Size(83, 20)
        Me.edData.TabIndex = 1
        '
        'lbData
        '
        Me.lbData.AutoSize = True
        Me.lbData.BackColor = System.Drawing.Color.Transparent
        Me.lbData.Location = New System.Drawing.Point(13, 20)
        Me.lbData.Name = "lbData"
        Me.lbData.NTSDbField = ""
        Me.lbData.Size = New System.Drawing.Size(30, 13)
        Me.lbData.TabIndex = 12
        Me.lbData.Text = "Data"
        Me.lbData.Tooltip = ""
        Me.lbData.UseMnemonic = False
        '
        'lbSerie
        '
        Me.lbSerie.AutoSize = True
        Me.lbSerie.BackColor = System.Drawing.Color.Transparent
        Me.lbSerie.Location = New System.Drawing.Point(143, 42)
        Me.lbSerie.Name = "lbSerie"
        Me.lbSerie.NTSDbField = ""
        Me.lbSerie.Size = New System.Drawing.Size(17, 13)
        Me.lbSerie.TabIndex = 3
        Me.lbSerie.Text = " / "
        Me.lbSerie.Tooltip = ""
        Me.lbSerie.UseMnemonic = False
        '
        'lbAnno
        '
        Me.lbAnno.AutoSize = True
        Me.lbAnno.BackColor = System.Drawing.Color.Transparent
        Me.lbAnno.Location = New System.Drawing.Point(13, 42)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.NTSDbField = ""
        Me.lbAnno.Size = New System.Drawing.Size(60, 13)
        Me.lbAnno.TabIndex = 2
        Me.lbAnno.Text = "Anno/Serie"
        Me.lbAnno.Tooltip = ""
        Me.lbAnno.UseMnemonic = False
        '
        'edSerie
        '
        Me.edSerie.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerie.Location = New System.Drawing.Point(166, 39)
        Me.edSerie.Name = "edSerie"
        Me.edSerie.NTSDbField = ""
        Me.edSerie.NTSForzaVisZoom = False
        Me.edSerie.NTSOldValue = ""
        Me.edSerie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSerie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSerie.Properties.AutoHeight = False
        Me.edSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSerie.Properties.MaxLength = 65536
        Me.edSerie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerie.Size = New System.Drawing.Size(45, 20)
        Me.edSerie.TabIndex = 3
        '
        'edAnno
        '
        Me.edAnno.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnno.Location = New System.Drawing.Point(80, 39)
        Me.edAnno.Name = "edAnno"
        Me.edAnno.NTSDbField = ""
        Me.edAnno.NTSFormat = "0"
        Me.edAnno.NTSForzaVisZoom = False
        Me.edAnno.NTSOldValue = ""
        Me.edAnno.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnno.Properties.AutoHeight = False
        Me.edAnno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnno.Properties.MaxLength = 65536
        Me.edAnno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnno.Size = New System.Drawing.Size(57, 20)
        Me.edAnno.TabIndex = 2
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(3, 42)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(107, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImagePath = ""
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(3, 17)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(107, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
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
        Me.pnPulsanti.Location = New System.Drawing.Point(236, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(119, 77)
        Me.pnPulsanti.TabIndex = 6
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'FRMCSNUOF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(355, 77)
        Me.Controls.Add(Me.pnNuof)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSNUOF"
        Me.Text = "NUOVO IMPEGNO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnNuof, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnNuof.ResumeLayout(False)
        Me.pnNuof.PerformLayout()
        CType(Me.edData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnNuof As NS.NTSPanel
    Public WithEvents cmdAnnulla As NS.NTSButton
    Public WithEvents cmdOk As NS.NTSButton
    Public WithEvents lbSerie As NS.NTSLabel
    Public WithEvents lbAnno As NS.NTSLabel
    Public WithEvents edSerie As NS.NTSTextBoxStr
    Public WithEvents edAnno As NS.NTSTextBoxNum
    Public WithEvents edData As NS.NTSTextBoxData
    Public WithEvents lbData As NS.NTSLabel
    Public WithEvents pnPulsanti As NS.NTSPanel
End Class
