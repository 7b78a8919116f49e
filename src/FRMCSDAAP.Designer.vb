Partial Class FRMCSDAAP
    Inherits SytaVan.FRM__CHIL

    Private components As System.ComponentModel.IContainer

    Public WithEvents pnDaco As NTSPanel
    Public WithEvents lbDEscr As NTSLabel
    Public WithEvents lbCodtaco As NTSLabel
    Public WithEvents lbDescodtaco As NTSLabel
    Public WithEvents edCodtaco As NTSTextBoxNum
    Public WithEvents pnPulsanti As NTSPanel
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents lbOggetto As NTSLabel
    Public WithEvents pnControlli As NTSPanel
    Public WithEvents edOggetto As NTSTextBoxStr

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Codice generato da Progettazione Windows Form"

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.pnDaco = New SytaVan.NTSPanel()
        Me.pnControlli = New SytaVan.NTSPanel()
        Me.lbOggetto = New SytaVan.NTSLabel()
        Me.edOggetto = New SytaVan.NTSTextBoxStr()
        Me.pnPulsanti = New SytaVan.NTSPanel()
        Me.cmdOk = New SytaVan.NTSButton()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.lbCodtaco = New SytaVan.NTSLabel()
        Me.lbDescodtaco = New SytaVan.NTSLabel()
        Me.edCodtaco = New SytaVan.NTSTextBoxNum()
        Me.lbDEscr = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDaco.SuspendLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnDaco
        '
        Me.pnDaco.AllowDrop = True
        Me.pnDaco.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDaco.Appearance.Options.UseBackColor = True
        Me.pnDaco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDaco.Controls.Add(Me.pnControlli)
        Me.pnDaco.Controls.Add(Me.lbOggetto)
        Me.pnDaco.Controls.Add(Me.edOggetto)
        Me.pnDaco.Controls.Add(Me.pnPulsanti)
        Me.pnDaco.Controls.Add(Me.lbCodtaco)
        Me.pnDaco.Controls.Add(Me.lbDescodtaco)
        Me.pnDaco.Controls.Add(Me.edCodtaco)
        Me.pnDaco.Controls.Add(Me.lbDEscr)
        Me.pnDaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDaco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDaco.Location = New System.Drawing.Point(0, 0)
        Me.pnDaco.Name = "pnDaco"
        Me.pnDaco.NTSActiveTrasparency = True
        Me.pnDaco.Size = New System.Drawing.Size(715, 113)
        Me.pnDaco.TabIndex = 1
        Me.pnDaco.Text = "NtsPanel1"
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Location = New System.Drawing.Point(450, 25)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(81, 23)
        Me.pnControlli.TabIndex = 116
        Me.pnControlli.Text = "NtsPanel1"
        Me.pnControlli.Visible = False
        '
        'lbOggetto
        '
        Me.lbOggetto.AutoSize = True
        Me.lbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOggetto.Location = New System.Drawing.Point(13, 85)
        Me.lbOggetto.Name = "lbOggetto"
        Me.lbOggetto.NTSDbField = ""
        Me.lbOggetto.Size = New System.Drawing.Size(47, 13)
        Me.lbOggetto.TabIndex = 115
        Me.lbOggetto.Text = "Oggetto"
        Me.lbOggetto.Tooltip = ""
        Me.lbOggetto.UseMnemonic = False
        '
        'edOggetto
        '
        Me.edOggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOggetto.Location = New System.Drawing.Point(83, 82)
        Me.edOggetto.Name = "edOggetto"
        Me.edOggetto.NTSDbField = ""
        Me.edOggetto.NTSForzaVisZoom = False
        Me.edOggetto.NTSOldValue = ""
        Me.edOggetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOggetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOggetto.Properties.AutoHeight = False
        Me.edOggetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOggetto.Properties.MaxLength = 65536
        Me.edOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOggetto.Size = New System.Drawing.Size(448, 20)
        Me.edOggetto.TabIndex = 114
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
        Me.pnPulsanti.Location = New System.Drawing.Point(547, 41)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(154, 61)
        Me.pnPulsanti.TabIndex = 113
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdOk
        '
        Me.cmdOk.ImagePath = ""
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(3, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(146, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(3, 32)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'lbCodtaco
        '
        Me.lbCodtaco.AutoSize = True
        Me.lbCodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtaco.Location = New System.Drawing.Point(13, 63)
        Me.lbCodtaco.Name = "lbCodtaco"
        Me.lbCodtaco.NTSDbField = ""
        Me.lbCodtaco.Size = New System.Drawing.Size(64, 13)
        Me.lbCodtaco.TabIndex = 26
        Me.lbCodtaco.Text = "Tipo attività"
        Me.lbCodtaco.Tooltip = ""
        Me.lbCodtaco.UseMnemonic = False
        '
        'lbDescodtaco
        '
        Me.lbDescodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodtaco.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodtaco.Location = New System.Drawing.Point(163, 60)
        Me.lbDescodtaco.Name = "lbDescodtaco"
        Me.lbDescodtaco.NTSDbField = ""
        Me.lbDescodtaco.Size = New System.Drawing.Size(368, 20)
        Me.lbDescodtaco.TabIndex = 25
        Me.lbDescodtaco.Tooltip = ""
        Me.lbDescodtaco.UseMnemonic = False
        '
        'edCodtaco
        '
        Me.edCodtaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodtaco.Location = New System.Drawing.Point(83, 60)
        Me.edCodtaco.Name = "edCodtaco"
        Me.edCodtaco.NTSDbField = ""
        Me.edCodtaco.NTSFormat = "0"
        Me.edCodtaco.NTSForzaVisZoom = False
        Me.edCodtaco.NTSOldValue = ""
        Me.edCodtaco.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodtaco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodtaco.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodtaco.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodtaco.Properties.AutoHeight = False
        Me.edCodtaco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodtaco.Properties.MaxLength = 65536
        Me.edCodtaco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtaco.Size = New System.Drawing.Size(74, 20)
        Me.edCodtaco.TabIndex = 24
        '
        'lbDEscr
        '
        Me.lbDEscr.AutoSize = True
        Me.lbDEscr.BackColor = System.Drawing.Color.Transparent
        Me.lbDEscr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDEscr.Location = New System.Drawing.Point(12, 9)
        Me.lbDEscr.Name = "lbDEscr"
        Me.lbDEscr.NTSDbField = ""
        Me.lbDEscr.Size = New System.Drawing.Size(689, 13)
        Me.lbDEscr.TabIndex = 23
        Me.lbDEscr.Text = "Indicare in dati mancanti per la creazione automatica dell'Attività da svolgere i" & _
            "n aggiornamento della Chiamata corrente"
        Me.lbDEscr.Tooltip = ""
        Me.lbDEscr.UseMnemonic = False
        '
        'FRMCSDAAP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(715, 113)
        Me.Controls.Add(Me.pnDaco)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSDAAP"
        Me.Text = "DATI PER INSERIMENTO ATTIVITA' DA SVOLGERE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnDaco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDaco.ResumeLayout(False)
        Me.pnDaco.PerformLayout()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
    
End Class
