Imports SytaVan.CLN__STD

Partial Class FRMCSTSTA
    Inherits FRM__CHIL


    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public WithEvents pnTsta As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents opTipo2 As SytaVan.NTSRadioButton
    Public WithEvents opTipo1 As SytaVan.NTSRadioButton
    Public WithEvents opTipo0 As SytaVan.NTSRadioButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnTsta = New SytaVan.NTSPanel
        Me.opTipo2 = New SytaVan.NTSRadioButton
        Me.opTipo1 = New SytaVan.NTSRadioButton
        Me.opTipo0 = New SytaVan.NTSRadioButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        CType(Me.pnTsta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTsta.SuspendLayout()
        CType(Me.opTipo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTipo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTipo0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnTsta
        '
        Me.pnTsta.AllowDrop = True
        Me.pnTsta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTsta.Appearance.Options.UseBackColor = True
        Me.pnTsta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTsta.Controls.Add(Me.opTipo2)
        Me.pnTsta.Controls.Add(Me.opTipo1)
        Me.pnTsta.Controls.Add(Me.opTipo0)
        Me.pnTsta.Controls.Add(Me.cmdAnnulla)
        Me.pnTsta.Controls.Add(Me.cmdOk)
        Me.pnTsta.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTsta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTsta.Location = New System.Drawing.Point(0, 0)
        Me.pnTsta.Name = "pnTsta"
        Me.pnTsta.Size = New System.Drawing.Size(400, 96)
        Me.pnTsta.TabIndex = 0
        Me.pnTsta.Text = "NtsPanel1"
        '
        'opTipo2
        '
        Me.opTipo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipo2.Location = New System.Drawing.Point(12, 60)
        Me.opTipo2.Name = "opTipo2"
        Me.opTipo2.NTSCheckValue = "S"
        Me.opTipo2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipo2.Properties.Appearance.Options.UseBackColor = True
        Me.opTipo2.Properties.Caption = "Stampa consuntivo attività"
        Me.opTipo2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opTipo2.Size = New System.Drawing.Size(157, 19)
        Me.opTipo2.TabIndex = 8
        '
        'opTipo1
        '
        Me.opTipo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipo1.Location = New System.Drawing.Point(12, 35)
        Me.opTipo1.Name = "opTipo1"
        Me.opTipo1.NTSCheckValue = "S"
        Me.opTipo1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipo1.Properties.Appearance.Options.UseBackColor = True
        Me.opTipo1.Properties.Caption = "Stampa rapporto di intervento (tutti)"
        Me.opTipo1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opTipo1.Size = New System.Drawing.Size(203, 19)
        Me.opTipo1.TabIndex = 7
        '
        'opTipo0
        '
        Me.opTipo0.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipo0.EditValue = True
        Me.opTipo0.Location = New System.Drawing.Point(12, 10)
        Me.opTipo0.Name = "opTipo0"
        Me.opTipo0.NTSCheckValue = "S"
        Me.opTipo0.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipo0.Properties.Appearance.Options.UseBackColor = True
        Me.opTipo0.Properties.Caption = "Stampa rapporto di intervento"
        Me.opTipo0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opTipo0.Size = New System.Drawing.Size(177, 19)
        Me.opTipo0.TabIndex = 6
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(314, 39)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(75, 24)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(314, 10)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 24)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        '
        'FRMCSTSTA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(400, 96)
        Me.Controls.Add(Me.pnTsta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSTSTA"
        Me.Text = "SELEZIONE TIPO DI STAMPA"
        CType(Me.pnTsta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTsta.ResumeLayout(False)
        Me.pnTsta.PerformLayout()
        CType(Me.opTipo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opTipo1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opTipo0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
