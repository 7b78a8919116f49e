Partial Public Class FRMCSASST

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
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents pnContolli As SytaVan.NTSPanel
    Public WithEvents lbDescr As SytaVan.NTSLabel
    Public WithEvents cbStatus As SytaVan.NTSComboBox
    Public WithEvents lbStatus As SytaVan.NTSLabel
    Public WithEvents fmStatus As SytaVan.NTSGroupBox

#Region " Codice generato da Progettazione Windows Form "

    'Il metodo seguente è richiesto da Progettazione Windows Form
    'Può essere modificato utilizzando Progettazione Windows Form.
    'Non modificarlo nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.cmdOk = New SytaVan.NTSButton()
        Me.pnContolli = New SytaVan.NTSPanel()
        Me.fmStatus = New SytaVan.NTSGroupBox()
        Me.cbStatus = New SytaVan.NTSComboBox()
        Me.lbStatus = New SytaVan.NTSLabel()
        Me.lbDescr = New SytaVan.NTSLabel()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pnContolli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnContolli.SuspendLayout()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStatus.SuspendLayout()
        CType(Me.cbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(483, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.Size = New System.Drawing.Size(144, 122)
        Me.pnPulsanti.TabIndex = 1
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAnnulla.Appearance.Options.UseFont = True
        Me.cmdAnnulla.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(0, 28)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(144, 28)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "ANNULLA"
        '
        'cmdOk
        '
        Me.cmdOk.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdOk.Appearance.Options.UseFont = True
        Me.cmdOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(0, 0)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(144, 28)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "ASSEGNA"
        '
        'pnContolli
        '
        Me.pnContolli.AllowDrop = True
        Me.pnContolli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnContolli.Appearance.Options.UseBackColor = True
        Me.pnContolli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnContolli.Controls.Add(Me.fmStatus)
        Me.pnContolli.Controls.Add(Me.lbDescr)
        Me.pnContolli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContolli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContolli.Location = New System.Drawing.Point(0, 0)
        Me.pnContolli.Name = "pnContolli"
        Me.pnContolli.Size = New System.Drawing.Size(483, 122)
        Me.pnContolli.TabIndex = 2
        Me.pnContolli.Text = "NtsPanel1"
        '
        'fmStatus
        '
        Me.fmStatus.AllowDrop = True
        Me.fmStatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmStatus.Appearance.Options.UseBackColor = True
        Me.fmStatus.Controls.Add(Me.cbStatus)
        Me.fmStatus.Controls.Add(Me.lbStatus)
        Me.fmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmStatus.Location = New System.Drawing.Point(12, 56)
        Me.fmStatus.Name = "fmStatus"
        Me.fmStatus.ShowCaption = False
        Me.fmStatus.Size = New System.Drawing.Size(453, 50)
        Me.fmStatus.TabIndex = 130
        '
        'cbStatus
        '
        Me.cbStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStatus.DataSource = Nothing
        Me.cbStatus.DisplayMember = ""
        Me.cbStatus.Location = New System.Drawing.Point(105, 15)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.NTSDbField = ""
        Me.cbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbStatus.Properties.DropDownRows = 30
        Me.cbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbStatus.SelectedValue = ""
        Me.cbStatus.Size = New System.Drawing.Size(330, 20)
        Me.cbStatus.TabIndex = 106
        Me.cbStatus.ValueMember = ""
        '
        'lbStatus
        '
        Me.lbStatus.AutoSize = True
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Location = New System.Drawing.Point(14, 18)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.NTSDbField = ""
        Me.lbStatus.Size = New System.Drawing.Size(71, 13)
        Me.lbStatus.TabIndex = 123
        Me.lbStatus.Text = "Nuovo status"
        Me.lbStatus.Tooltip = ""
        Me.lbStatus.UseMnemonic = False
        '
        'lbDescr
        '
        Me.lbDescr.BackColor = System.Drawing.Color.Transparent
        Me.lbDescr.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDescr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbDescr.Location = New System.Drawing.Point(0, 0)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.NTSDbField = ""
        Me.lbDescr.Size = New System.Drawing.Size(483, 25)
        Me.lbDescr.TabIndex = 3
        Me.lbDescr.Text = " LO STATUS ATTUALE E'--> "
        Me.lbDescr.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbDescr.Tooltip = ""
        Me.lbDescr.UseMnemonic = False
        '
        'FRMCSASST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(627, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnContolli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FRMCSASST"
        Me.Text = "ASSEGNA STATUS CHIAMATA"
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnContolli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnContolli.ResumeLayout(False)
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStatus.ResumeLayout(False)
        Me.fmStatus.PerformLayout()
        CType(Me.cbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
