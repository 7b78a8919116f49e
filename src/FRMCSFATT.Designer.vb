Imports SytaVan.CLN__STD
Partial Class FRMCSFATT
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnNuos As NTSPanel
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents cmdOk As NTSButton
    Public WithEvents ckFatturaNnricambi As NTSCheckBox
    Public WithEvents ckFatturaAttconsc As NTSCheckBox
    Public WithEvents ckRestMateriale As NTSCheckBox
    Public WithEvents pnFatturaUnica As NTSPanel
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponent()
        Me.pnNuos = New SytaVan.NTSPanel
        Me.pnFatturaUnica = New SytaVan.NTSPanel
        Me.ckRestMateriale = New SytaVan.NTSCheckBox
        Me.ckFatturaNnricambi = New SytaVan.NTSCheckBox
        Me.ckFatturaAttconsc = New SytaVan.NTSCheckBox
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        CType(Me.pnNuos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnNuos.SuspendLayout()
        CType(Me.pnFatturaUnica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFatturaUnica.SuspendLayout()
        CType(Me.ckRestMateriale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFatturaNnricambi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFatturaAttconsc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnNuos
        '
        Me.pnNuos.AllowDrop = True
        Me.pnNuos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnNuos.Appearance.Options.UseBackColor = True
        Me.pnNuos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnNuos.Controls.Add(Me.pnFatturaUnica)
        Me.pnNuos.Controls.Add(Me.cmdAnnulla)
        Me.pnNuos.Controls.Add(Me.cmdOk)
        Me.pnNuos.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnNuos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnNuos.Location = New System.Drawing.Point(0, 0)
        Me.pnNuos.Name = "pnNuos"
        Me.pnNuos.Size = New System.Drawing.Size(359, 76)
        Me.pnNuos.TabIndex = 0
        Me.pnNuos.Text = "NtsPanel1"
        '
        'pnFatturaUnica
        '
        Me.pnFatturaUnica.AllowDrop = True
        Me.pnFatturaUnica.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnFatturaUnica.Appearance.Options.UseBackColor = True
        Me.pnFatturaUnica.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnFatturaUnica.Controls.Add(Me.ckRestMateriale)
        Me.pnFatturaUnica.Controls.Add(Me.ckFatturaNnricambi)
        Me.pnFatturaUnica.Controls.Add(Me.ckFatturaAttconsc)
        Me.pnFatturaUnica.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnFatturaUnica.Location = New System.Drawing.Point(0, 0)
        Me.pnFatturaUnica.Name = "pnFatturaUnica"
        Me.pnFatturaUnica.Size = New System.Drawing.Size(265, 76)
        Me.pnFatturaUnica.TabIndex = 112
        Me.pnFatturaUnica.Text = "NtsPanel1"
        '
        'ckRestMateriale
        '
        Me.ckRestMateriale.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRestMateriale.EditValue = True
        Me.ckRestMateriale.Enabled = False
        Me.ckRestMateriale.Location = New System.Drawing.Point(12, 4)
        Me.ckRestMateriale.Name = "ckRestMateriale"
        Me.ckRestMateriale.NTSCheckValue = "S"
        Me.ckRestMateriale.NTSUnCheckValue = "N"
        Me.ckRestMateriale.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRestMateriale.Properties.Appearance.Options.UseBackColor = True
        Me.ckRestMateriale.Properties.Caption = "Restituzione materiale del cliente"
        Me.ckRestMateriale.Size = New System.Drawing.Size(187, 19)
        Me.ckRestMateriale.TabIndex = 109
        '
        'ckFatturaNnricambi
        '
        Me.ckFatturaNnricambi.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFatturaNnricambi.EditValue = True
        Me.ckFatturaNnricambi.Location = New System.Drawing.Point(12, 54)
        Me.ckFatturaNnricambi.Name = "ckFatturaNnricambi"
        Me.ckFatturaNnricambi.NTSCheckValue = "S"
        Me.ckFatturaNnricambi.NTSUnCheckValue = "N"
        Me.ckFatturaNnricambi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFatturaNnricambi.Properties.Appearance.Options.UseBackColor = True
        Me.ckFatturaNnricambi.Properties.Caption = "Fattura materiale da addebitare (già scaricato)"
        Me.ckFatturaNnricambi.Size = New System.Drawing.Size(251, 19)
        Me.ckFatturaNnricambi.TabIndex = 111
        '
        'ckFatturaAttconsc
        '
        Me.ckFatturaAttconsc.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFatturaAttconsc.EditValue = True
        Me.ckFatturaAttconsc.Enabled = False
        Me.ckFatturaAttconsc.Location = New System.Drawing.Point(12, 29)
        Me.ckFatturaAttconsc.Name = "ckFatturaAttconsc"
        Me.ckFatturaAttconsc.NTSCheckValue = "S"
        Me.ckFatturaAttconsc.NTSUnCheckValue = "N"
        Me.ckFatturaAttconsc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFatturaAttconsc.Properties.Appearance.Options.UseBackColor = True
        Me.ckFatturaAttconsc.Properties.Caption = "Fattura tutte le attività eseguite non fatturate"
        Me.ckFatturaAttconsc.Size = New System.Drawing.Size(250, 19)
        Me.ckFatturaAttconsc.TabIndex = 110
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(271, 41)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(271, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        '
        'FRMCSFATT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(359, 76)
        Me.Controls.Add(Me.pnNuos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSFATT"
        Me.Text = "NUOVO DOCUMENTO"
        CType(Me.pnNuos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnNuos.ResumeLayout(False)
        CType(Me.pnFatturaUnica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFatturaUnica.ResumeLayout(False)
        Me.pnFatturaUnica.PerformLayout()
        CType(Me.ckRestMateriale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFatturaNnricambi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFatturaAttconsc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
