Partial Class FRMCSDACO
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnDaco As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents lbDescr As SytaVan.NTSLabel
    Public WithEvents lbXx_codnntc As SytaVan.NTSLabel
    Public WithEvents edCodnntc As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodnntc As SytaVan.NTSLabel
    Public WithEvents lbCodtsla As SytaVan.NTSLabel
    Public WithEvents lbXx_codtsla As SytaVan.NTSLabel
    Public WithEvents edCodtsla As SytaVan.NTSTextBoxNum
    Public WithEvents lbNntcnote As SytaVan.NTSLabel
    Public WithEvents edNntcnote As SytaVan.NTSMemoBox
    Public WithEvents lbStatus As SytaVan.NTSLabel
    Public WithEvents lbTipocon As SytaVan.NTSLabel
    Public WithEvents edStatus As SytaVan.NTSTextBoxStr
    Public WithEvents edTipocon As SytaVan.NTSTextBoxStr
    Public WithEvents lbDtfcultf As SytaVan.NTSLabel
    Public WithEvents lbDatascan As SytaVan.NTSLabel
    Public WithEvents edDtfcultf As SytaVan.NTSTextBoxData
    Public WithEvents edDatascan As SytaVan.NTSTextBoxData
    Public WithEvents lbNote As SytaVan.NTSLabel
    Public WithEvents edNote As SytaVan.NTSMemoBox

    Public Overridable Sub InitializeComponent()
        Me.pnDaco = New SytaVan.NTSPanel
        Me.lbNote = New SytaVan.NTSLabel
        Me.edNote = New SytaVan.NTSMemoBox
        Me.lbDtfcultf = New SytaVan.NTSLabel
        Me.lbDatascan = New SytaVan.NTSLabel
        Me.edDtfcultf = New SytaVan.NTSTextBoxData
        Me.edDatascan = New SytaVan.NTSTextBoxData
        Me.lbStatus = New SytaVan.NTSLabel
        Me.lbTipocon = New SytaVan.NTSLabel
        Me.edStatus = New SytaVan.NTSTextBoxStr
        Me.edTipocon = New SytaVan.NTSTextBoxStr
        Me.lbNntcnote = New SytaVan.NTSLabel
        Me.edNntcnote = New SytaVan.NTSMemoBox
        Me.lbCodtsla = New SytaVan.NTSLabel
        Me.lbXx_codtsla = New SytaVan.NTSLabel
        Me.edCodtsla = New SytaVan.NTSTextBoxNum
        Me.lbCodnntc = New SytaVan.NTSLabel
        Me.lbXx_codnntc = New SytaVan.NTSLabel
        Me.edCodnntc = New SytaVan.NTSTextBoxNum
        Me.lbDescr = New SytaVan.NTSLabel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDaco.SuspendLayout()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtfcultf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatascan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTipocon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNntcnote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodtsla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodnntc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnDaco
        '
        Me.pnDaco.AllowDrop = True
        Me.pnDaco.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDaco.Appearance.Options.UseBackColor = True
        Me.pnDaco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDaco.Controls.Add(Me.lbNote)
        Me.pnDaco.Controls.Add(Me.edNote)
        Me.pnDaco.Controls.Add(Me.lbDtfcultf)
        Me.pnDaco.Controls.Add(Me.lbDatascan)
        Me.pnDaco.Controls.Add(Me.edDtfcultf)
        Me.pnDaco.Controls.Add(Me.edDatascan)
        Me.pnDaco.Controls.Add(Me.lbStatus)
        Me.pnDaco.Controls.Add(Me.lbTipocon)
        Me.pnDaco.Controls.Add(Me.edStatus)
        Me.pnDaco.Controls.Add(Me.edTipocon)
        Me.pnDaco.Controls.Add(Me.lbNntcnote)
        Me.pnDaco.Controls.Add(Me.edNntcnote)
        Me.pnDaco.Controls.Add(Me.lbCodtsla)
        Me.pnDaco.Controls.Add(Me.lbXx_codtsla)
        Me.pnDaco.Controls.Add(Me.edCodtsla)
        Me.pnDaco.Controls.Add(Me.lbCodnntc)
        Me.pnDaco.Controls.Add(Me.lbXx_codnntc)
        Me.pnDaco.Controls.Add(Me.edCodnntc)
        Me.pnDaco.Controls.Add(Me.lbDescr)
        Me.pnDaco.Controls.Add(Me.cmdAnnulla)
        Me.pnDaco.Controls.Add(Me.cmdOk)
        Me.pnDaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDaco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDaco.Location = New System.Drawing.Point(0, 0)
        Me.pnDaco.Name = "pnDaco"
        Me.pnDaco.Size = New System.Drawing.Size(661, 409)
        Me.pnDaco.TabIndex = 0
        Me.pnDaco.Text = "NtsPanel1"
        '
        'lbNote
        '
        Me.lbNote.AutoSize = True
        Me.lbNote.BackColor = System.Drawing.Color.Transparent
        Me.lbNote.Location = New System.Drawing.Point(12, 299)
        Me.lbNote.Name = "lbNote"
        Me.lbNote.NTSDbField = ""
        Me.lbNote.Size = New System.Drawing.Size(78, 13)
        Me.lbNote.TabIndex = 37
        Me.lbNote.Text = "Note contratto"
        Me.lbNote.Tooltip = ""
        Me.lbNote.UseMnemonic = False
        '
        'edNote
        '
        Me.edNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNote.Enabled = False
        Me.edNote.Location = New System.Drawing.Point(131, 297)
        Me.edNote.Name = "edNote"
        Me.edNote.NTSDbField = ""
        Me.edNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNote.Size = New System.Drawing.Size(425, 103)
        Me.edNote.TabIndex = 36
        '
        'lbDtfcultf
        '
        Me.lbDtfcultf.AutoSize = True
        Me.lbDtfcultf.BackColor = System.Drawing.Color.Transparent
        Me.lbDtfcultf.Location = New System.Drawing.Point(12, 274)
        Me.lbDtfcultf.Name = "lbDtfcultf"
        Me.lbDtfcultf.NTSDbField = ""
        Me.lbDtfcultf.Size = New System.Drawing.Size(109, 13)
        Me.lbDtfcultf.TabIndex = 35
        Me.lbDtfcultf.Text = "Data fatturato fino al"
        Me.lbDtfcultf.Tooltip = ""
        Me.lbDtfcultf.UseMnemonic = False
        '
        'lbDatascan
        '
        Me.lbDatascan.AutoSize = True
        Me.lbDatascan.BackColor = System.Drawing.Color.Transparent
        Me.lbDatascan.Location = New System.Drawing.Point(12, 248)
        Me.lbDatascan.Name = "lbDatascan"
        Me.lbDatascan.NTSDbField = ""
        Me.lbDatascan.Size = New System.Drawing.Size(107, 13)
        Me.lbDatascan.TabIndex = 34
        Me.lbDatascan.Text = "Data scadenza finale"
        Me.lbDatascan.Tooltip = ""
        Me.lbDatascan.UseMnemonic = False
        '
        'edDtfcultf
        '
        Me.edDtfcultf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDtfcultf.Enabled = False
        Me.edDtfcultf.Location = New System.Drawing.Point(131, 271)
        Me.edDtfcultf.Name = "edDtfcultf"
        Me.edDtfcultf.NTSDbField = ""
        Me.edDtfcultf.NTSForzaVisZoom = False
        Me.edDtfcultf.NTSOldValue = ""
        Me.edDtfcultf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDtfcultf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDtfcultf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtfcultf.Properties.MaxLength = 65536
        Me.edDtfcultf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDtfcultf.Size = New System.Drawing.Size(100, 20)
        Me.edDtfcultf.TabIndex = 33
        '
        'edDatascan
        '
        Me.edDatascan.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatascan.Enabled = False
        Me.edDatascan.Location = New System.Drawing.Point(131, 245)
        Me.edDatascan.Name = "edDatascan"
        Me.edDatascan.NTSDbField = ""
        Me.edDatascan.NTSForzaVisZoom = False
        Me.edDatascan.NTSOldValue = ""
        Me.edDatascan.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatascan.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatascan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatascan.Properties.MaxLength = 65536
        Me.edDatascan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatascan.Size = New System.Drawing.Size(100, 20)
        Me.edDatascan.TabIndex = 32
        '
        'lbStatus
        '
        Me.lbStatus.AutoSize = True
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Location = New System.Drawing.Point(12, 222)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.NTSDbField = ""
        Me.lbStatus.Size = New System.Drawing.Size(38, 13)
        Me.lbStatus.TabIndex = 31
        Me.lbStatus.Text = "Status"
        Me.lbStatus.Tooltip = ""
        Me.lbStatus.UseMnemonic = False
        '
        'lbTipocon
        '
        Me.lbTipocon.AutoSize = True
        Me.lbTipocon.BackColor = System.Drawing.Color.Transparent
        Me.lbTipocon.Location = New System.Drawing.Point(12, 196)
        Me.lbTipocon.Name = "lbTipocon"
        Me.lbTipocon.NTSDbField = ""
        Me.lbTipocon.Size = New System.Drawing.Size(27, 13)
        Me.lbTipocon.TabIndex = 30
        Me.lbTipocon.Text = "Tipo"
        Me.lbTipocon.Tooltip = ""
        Me.lbTipocon.UseMnemonic = False
        '
        'edStatus
        '
        Me.edStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.edStatus.Enabled = False
        Me.edStatus.Location = New System.Drawing.Point(131, 219)
        Me.edStatus.Name = "edStatus"
        Me.edStatus.NTSDbField = ""
        Me.edStatus.NTSForzaVisZoom = False
        Me.edStatus.NTSOldValue = ""
        Me.edStatus.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edStatus.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edStatus.Properties.MaxLength = 65536
        Me.edStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edStatus.Size = New System.Drawing.Size(115, 20)
        Me.edStatus.TabIndex = 29
        '
        'edTipocon
        '
        Me.edTipocon.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTipocon.Enabled = False
        Me.edTipocon.Location = New System.Drawing.Point(131, 193)
        Me.edTipocon.Name = "edTipocon"
        Me.edTipocon.NTSDbField = ""
        Me.edTipocon.NTSForzaVisZoom = False
        Me.edTipocon.NTSOldValue = ""
        Me.edTipocon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTipocon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTipocon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTipocon.Properties.MaxLength = 65536
        Me.edTipocon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTipocon.Size = New System.Drawing.Size(115, 20)
        Me.edTipocon.TabIndex = 28
        '
        'lbNntcnote
        '
        Me.lbNntcnote.AutoSize = True
        Me.lbNntcnote.BackColor = System.Drawing.Color.Transparent
        Me.lbNntcnote.Location = New System.Drawing.Point(12, 86)
        Me.lbNntcnote.Name = "lbNntcnote"
        Me.lbNntcnote.NTSDbField = ""
        Me.lbNntcnote.Size = New System.Drawing.Size(99, 13)
        Me.lbNntcnote.TabIndex = 27
        Me.lbNntcnote.Text = "Note tipo contratto"
        Me.lbNntcnote.Tooltip = ""
        Me.lbNntcnote.UseMnemonic = False
        '
        'edNntcnote
        '
        Me.edNntcnote.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNntcnote.Enabled = False
        Me.edNntcnote.Location = New System.Drawing.Point(131, 84)
        Me.edNntcnote.Name = "edNntcnote"
        Me.edNntcnote.NTSDbField = ""
        Me.edNntcnote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNntcnote.Size = New System.Drawing.Size(425, 103)
        Me.edNntcnote.TabIndex = 26
        '
        'lbCodtsla
        '
        Me.lbCodtsla.AutoSize = True
        Me.lbCodtsla.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtsla.Location = New System.Drawing.Point(12, 61)
        Me.lbCodtsla.Name = "lbCodtsla"
        Me.lbCodtsla.NTSDbField = ""
        Me.lbCodtsla.Size = New System.Drawing.Size(48, 13)
        Me.lbCodtsla.TabIndex = 25
        Me.lbCodtsla.Text = "Tipo SLA"
        Me.lbCodtsla.Tooltip = ""
        Me.lbCodtsla.UseMnemonic = False
        '
        'lbXx_codtsla
        '
        Me.lbXx_codtsla.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codtsla.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codtsla.Location = New System.Drawing.Point(211, 58)
        Me.lbXx_codtsla.Name = "lbXx_codtsla"
        Me.lbXx_codtsla.NTSDbField = ""
        Me.lbXx_codtsla.Size = New System.Drawing.Size(345, 20)
        Me.lbXx_codtsla.TabIndex = 24
        Me.lbXx_codtsla.Tooltip = ""
        Me.lbXx_codtsla.UseMnemonic = False
        '
        'edCodtsla
        '
        Me.edCodtsla.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodtsla.Enabled = False
        Me.edCodtsla.Location = New System.Drawing.Point(131, 58)
        Me.edCodtsla.Name = "edCodtsla"
        Me.edCodtsla.NTSDbField = ""
        Me.edCodtsla.NTSFormat = "0"
        Me.edCodtsla.NTSForzaVisZoom = False
        Me.edCodtsla.NTSOldValue = ""
        Me.edCodtsla.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodtsla.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodtsla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodtsla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodtsla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodtsla.Properties.MaxLength = 65536
        Me.edCodtsla.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtsla.Size = New System.Drawing.Size(74, 20)
        Me.edCodtsla.TabIndex = 23
        '
        'lbCodnntc
        '
        Me.lbCodnntc.AutoSize = True
        Me.lbCodnntc.BackColor = System.Drawing.Color.Transparent
        Me.lbCodnntc.Location = New System.Drawing.Point(12, 35)
        Me.lbCodnntc.Name = "lbCodnntc"
        Me.lbCodnntc.NTSDbField = ""
        Me.lbCodnntc.Size = New System.Drawing.Size(75, 13)
        Me.lbCodnntc.TabIndex = 22
        Me.lbCodnntc.Text = "Tipo contratto"
        Me.lbCodnntc.Tooltip = ""
        Me.lbCodnntc.UseMnemonic = False
        '
        'lbXx_codnntc
        '
        Me.lbXx_codnntc.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codnntc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codnntc.Location = New System.Drawing.Point(211, 32)
        Me.lbXx_codnntc.Name = "lbXx_codnntc"
        Me.lbXx_codnntc.NTSDbField = ""
        Me.lbXx_codnntc.Size = New System.Drawing.Size(345, 20)
        Me.lbXx_codnntc.TabIndex = 21
        Me.lbXx_codnntc.Tooltip = ""
        Me.lbXx_codnntc.UseMnemonic = False
        '
        'edCodnntc
        '
        Me.edCodnntc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodnntc.Enabled = False
        Me.edCodnntc.Location = New System.Drawing.Point(131, 32)
        Me.edCodnntc.Name = "edCodnntc"
        Me.edCodnntc.NTSDbField = ""
        Me.edCodnntc.NTSFormat = "0"
        Me.edCodnntc.NTSForzaVisZoom = False
        Me.edCodnntc.NTSOldValue = ""
        Me.edCodnntc.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodnntc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodnntc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodnntc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodnntc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodnntc.Properties.MaxLength = 65536
        Me.edCodnntc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodnntc.Size = New System.Drawing.Size(74, 20)
        Me.edCodnntc.TabIndex = 20
        '
        'lbDescr
        '
        Me.lbDescr.BackColor = System.Drawing.Color.Transparent
        Me.lbDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescr.Location = New System.Drawing.Point(12, 9)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.NTSDbField = ""
        Me.lbDescr.Size = New System.Drawing.Size(544, 20)
        Me.lbDescr.TabIndex = 19
        Me.lbDescr.Tooltip = ""
        Me.lbDescr.UseMnemonic = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(574, 45)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.Visible = False
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(574, 16)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        '
        'FRMCSDACO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(661, 409)
        Me.Controls.Add(Me.pnDaco)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSDACO"
        Me.Text = "DATI CONTRATTO"
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDaco.ResumeLayout(False)
        Me.pnDaco.PerformLayout()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtfcultf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatascan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTipocon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNntcnote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodtsla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodnntc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
