Imports SytaVan.CLSCSGCHI
Imports SytaVan.CLSMENU
Imports System.Data.OleDb
Imports SytaVan.FRM__BASE
Imports SytaVan.CLN__BASE.CLN_BASE
Imports SytaVan.FRM__STAN
Imports SytaVan.CLN__STD
Imports SytaVan.MENU
Imports SytaVan.CLN_SQL

Partial Public Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL

#Region " Codice automatico "

#Region " Controls "

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponentPart9()

        '
        'edOp_respcl
        '
        Me.edOp_respcl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_respcl.Properties.MaxLength = 65536
        Me.edOp_respcl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_respcl.Size = New System.Drawing.Size(82, 20)
        Me.edOp_respcl.TabIndex = 76
        '
        'lbXx_respcl
        '
        Me.lbXx_respcl.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_respcl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_respcl.Location = New System.Drawing.Point(221, 51)
        Me.lbXx_respcl.Name = "lbXx_respcl"
        Me.lbXx_respcl.NTSDbField = ""
        Me.lbXx_respcl.Size = New System.Drawing.Size(299, 20)
        Me.lbXx_respcl.TabIndex = 75
        Me.lbXx_respcl.Tooltip = ""
        Me.lbXx_respcl.UseMnemonic = False
        '
        'lbOp_respcl
        '
        Me.lbOp_respcl.AutoSize = True
        Me.lbOp_respcl.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_respcl.Location = New System.Drawing.Point(9, 54)
        Me.lbOp_respcl.Name = "lbOp_respcl"
        Me.lbOp_respcl.NTSDbField = ""
        Me.lbOp_respcl.Size = New System.Drawing.Size(96, 13)
        Me.lbOp_respcl.TabIndex = 74
        Me.lbOp_respcl.Text = "Responsabile Lead"
        Me.lbOp_respcl.Tooltip = ""
        Me.lbOp_respcl.UseMnemonic = False
        '
        'edOp_numcontr
        '
        Me.edOp_numcontr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_numcontr.EditValue = "0"
        Me.edOp_numcontr.Location = New System.Drawing.Point(690, 4)
        Me.edOp_numcontr.Name = "edOp_numcontr"
        Me.edOp_numcontr.NTSDbField = ""
        Me.edOp_numcontr.NTSFormat = "0"
        Me.edOp_numcontr.NTSForzaVisZoom = False
        Me.edOp_numcontr.NTSOldValue = ""
        Me.edOp_numcontr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_numcontr.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_numcontr.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_numcontr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_numcontr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_numcontr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_numcontr.Properties.AutoHeight = False
        Me.edOp_numcontr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_numcontr.Properties.MaxLength = 65536
        Me.edOp_numcontr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_numcontr.Size = New System.Drawing.Size(72, 20)
        Me.edOp_numcontr.TabIndex = 70
        Me.edOp_numcontr.TabStop = False
        '
        'lbOp_numcontr
        '
        Me.lbOp_numcontr.AutoSize = True
        Me.lbOp_numcontr.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_numcontr.Location = New System.Drawing.Point(571, 10)
        Me.lbOp_numcontr.Name = "lbOp_numcontr"
        Me.lbOp_numcontr.NTSDbField = ""
        Me.lbOp_numcontr.Size = New System.Drawing.Size(92, 13)
        Me.lbOp_numcontr.TabIndex = 69
        Me.lbOp_numcontr.Text = "Numero contratto"
        Me.lbOp_numcontr.Tooltip = ""
        Me.lbOp_numcontr.UseMnemonic = False
        '
        'NtsTabPage5
        '
        Me.NtsTabPage5.AllowDrop = True
        Me.NtsTabPage5.Controls.Add(Me.pnTabPag5)
        Me.NtsTabPage5.Enable = True
        Me.NtsTabPage5.Name = "NtsTabPage5"
        Me.NtsTabPage5.Size = New System.Drawing.Size(771, 449)
        Me.NtsTabPage5.Text = "&5 Note"
        '
        'pnTabPag5
        '
        Me.pnTabPag5.AllowDrop = True
        Me.pnTabPag5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabPag5.Appearance.Options.UseBackColor = True
        Me.pnTabPag5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabPag5.Controls.Add(Me.edOp_note)
        Me.pnTabPag5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTabPag5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTabPag5.Location = New System.Drawing.Point(0, 0)
        Me.pnTabPag5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTabPag5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTabPag5.Name = "pnTabPag5"
        Me.pnTabPag5.NTSActiveTrasparency = True
        Me.pnTabPag5.Size = New System.Drawing.Size(771, 449)
        Me.pnTabPag5.TabIndex = 3
        Me.pnTabPag5.Text = "NtsPanel1"
        '
        'edOp_note
        '
        Me.edOp_note.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_note.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edOp_note.Location = New System.Drawing.Point(0, 0)
        Me.edOp_note.Name = "edOp_note"
        Me.edOp_note.NTSDbField = ""
        Me.edOp_note.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_note.Size = New System.Drawing.Size(771, 449)
        Me.edOp_note.TabIndex = 3
        '
        'NtsTabPage6
        '
        Me.NtsTabPage6.AllowDrop = True
        Me.NtsTabPage6.Controls.Add(Me.pnTabPag6)
        Me.NtsTabPage6.Enable = True
        Me.NtsTabPage6.Name = "NtsTabPage6"
        Me.NtsTabPage6.Size = New System.Drawing.Size(771, 449)
        Me.NtsTabPage6.Text = "&6 Altri dati chiamata"
        '
        'pnTabPag6
        '
        Me.pnTabPag6.AllowDrop = True
        Me.pnTabPag6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTabPag6.Appearance.Options.UseBackColor = True
        Me.pnTabPag6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTabPag6.Controls.Add(Me.fmPa)
        Me.pnTabPag6.Controls.Add(Me.fmFrame9)
        Me.pnTabPag6.Controls.Add(Me.lbXx_opcodcfam)
        Me.pnTabPag6.Controls.Add(Me.edOp_codcfam)
        Me.pnTabPag6.Controls.Add(Me.lbOp_codcfam)
        Me.pnTabPag6.Controls.Add(Me.edOp_codcena)
        Me.pnTabPag6.Controls.Add(Me.lbXx_opcodcena)
        Me.pnTabPag6.Controls.Add(Me.lbOp_codcena)
        Me.pnTabPag6.Controls.Add(Me.edOp_numcontrp)
        Me.pnTabPag6.Controls.Add(Me.lbOp_numcontrp)
        Me.pnTabPag6.Controls.Add(Me.edOp_contofatf)
        Me.pnTabPag6.Controls.Add(Me.lbXx_opcontofatf)
        Me.pnTabPag6.Controls.Add(Me.lbOp_contofatf)
        Me.pnTabPag6.Controls.Add(Me.edOp_contofat)
        Me.pnTabPag6.Controls.Add(Me.lbXx_opcontofat)
        Me.pnTabPag6.Controls.Add(Me.lbOp_contofat)
        Me.pnTabPag6.Controls.Add(Me.fmFrame8)
        Me.pnTabPag6.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTabPag6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTabPag6.Location = New System.Drawing.Point(0, 0)
        Me.pnTabPag6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTabPag6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTabPag6.Name = "pnTabPag6"
        Me.pnTabPag6.NTSActiveTrasparency = True
        Me.pnTabPag6.Size = New System.Drawing.Size(771, 449)
        Me.pnTabPag6.TabIndex = 3
        Me.pnTabPag6.Text = "NtsPanel1"
        '
        'fmPa
        '
        Me.fmPa.AllowDrop = True
        Me.fmPa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPa.Appearance.Options.UseBackColor = True
        Me.fmPa.Controls.Add(Me.edOp_riferimpa)
        Me.fmPa.Controls.Add(Me.lbOp_riferimpa)
        Me.fmPa.Controls.Add(Me.edOp_cig)
        Me.fmPa.Controls.Add(Me.edOp_cup)
        Me.fmPa.Controls.Add(Me.lbOp_cig)
        Me.fmPa.Controls.Add(Me.lbOp_cup)
        Me.fmPa.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmPa.Location = New System.Drawing.Point(9, 202)
        Me.fmPa.Name = "fmPa"
        Me.fmPa.Size = New System.Drawing.Size(279, 94)
        Me.fmPa.TabIndex = 145
        Me.fmPa.Text = "Pubblica amministrazione"
        '
        'edOp_riferimpa
        '
        Me.edOp_riferimpa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_riferimpa.EditValue = ""
        Me.edOp_riferimpa.Location = New System.Drawing.Point(111, 66)
        Me.edOp_riferimpa.Name = "edOp_riferimpa"
        Me.edOp_riferimpa.NTSDbField = ""
        Me.edOp_riferimpa.NTSForzaVisZoom = False
        Me.edOp_riferimpa.NTSOldValue = ""
        Me.edOp_riferimpa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_riferimpa.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_riferimpa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_riferimpa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_riferimpa.Properties.AutoHeight = False
        Me.edOp_riferimpa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_riferimpa.Properties.MaxLength = 65536
        Me.edOp_riferimpa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_riferimpa.Size = New System.Drawing.Size(159, 20)
        Me.edOp_riferimpa.TabIndex = 52
        '
        'lbOp_riferimpa
        '
        Me.lbOp_riferimpa.AutoSize = True
        Me.lbOp_riferimpa.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_riferimpa.Location = New System.Drawing.Point(7, 69)
        Me.lbOp_riferimpa.Name = "lbOp_riferimpa"
        Me.lbOp_riferimpa.NTSDbField = ""
        Me.lbOp_riferimpa.Size = New System.Drawing.Size(95, 13)
        Me.lbOp_riferimpa.TabIndex = 51
        Me.lbOp_riferimpa.Text = "Riferimento ordine"
        Me.lbOp_riferimpa.Tooltip = ""
        Me.lbOp_riferimpa.UseMnemonic = False
        '
        'edOp_cig
        '
        Me.edOp_cig.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_cig.EditValue = ""
        Me.edOp_cig.Location = New System.Drawing.Point(111, 44)
        Me.edOp_cig.Name = "edOp_cig"
        Me.edOp_cig.NTSDbField = ""
        Me.edOp_cig.NTSForzaVisZoom = False
        Me.edOp_cig.NTSOldValue = ""
        Me.edOp_cig.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_cig.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_cig.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_cig.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_cig.Properties.AutoHeight = False
        Me.edOp_cig.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_cig.Properties.MaxLength = 65536
        Me.edOp_cig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_cig.Size = New System.Drawing.Size(159, 20)
        Me.edOp_cig.TabIndex = 50
        '
        'edOp_cup
        '
        Me.edOp_cup.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_cup.EditValue = ""
        Me.edOp_cup.Location = New System.Drawing.Point(111, 22)
        Me.edOp_cup.Name = "edOp_cup"
        Me.edOp_cup.NTSDbField = ""
        Me.edOp_cup.NTSForzaVisZoom = False
        Me.edOp_cup.NTSOldValue = ""
        Me.edOp_cup.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_cup.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_cup.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_cup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_cup.Properties.AutoHeight = False
        Me.edOp_cup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_cup.Properties.MaxLength = 65536
        Me.edOp_cup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_cup.Size = New System.Drawing.Size(159, 20)
        Me.edOp_cup.TabIndex = 49
        '
        'lbOp_cig
        '
        Me.lbOp_cig.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_cig.Location = New System.Drawing.Point(7, 47)
        Me.lbOp_cig.Name = "lbOp_cig"
        Me.lbOp_cig.NTSDbField = ""
        Me.lbOp_cig.Size = New System.Drawing.Size(37, 13)
        Me.lbOp_cig.TabIndex = 6
        Me.lbOp_cig.Text = "Cig"
        Me.lbOp_cig.Tooltip = ""
        Me.lbOp_cig.UseMnemonic = False
        '
        'lbOp_cup
        '
        Me.lbOp_cup.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_cup.Location = New System.Drawing.Point(7, 25)
        Me.lbOp_cup.Name = "lbOp_cup"
        Me.lbOp_cup.NTSDbField = ""
        Me.lbOp_cup.Size = New System.Drawing.Size(47, 13)
        Me.lbOp_cup.TabIndex = 5
        Me.lbOp_cup.Text = "Cup"
        Me.lbOp_cup.Tooltip = ""
        Me.lbOp_cup.UseMnemonic = False
        '
        'fmFrame9
        '
        Me.fmFrame9.AllowDrop = True
        Me.fmFrame9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame9.Appearance.Options.UseBackColor = True
        Me.fmFrame9.Controls.Add(Me.ckOp_restmat)
        Me.fmFrame9.Controls.Add(Me.ckOp_arrmat)
        Me.fmFrame9.Controls.Add(Me.ckOp_rma)
        Me.fmFrame9.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame9.Location = New System.Drawing.Point(506, 202)
        Me.fmFrame9.Name = "fmFrame9"
        Me.fmFrame9.ShowCaption = False
        Me.fmFrame9.Size = New System.Drawing.Size(256, 94)
        Me.fmFrame9.TabIndex = 144
        '
        'ckOp_restmat
        '
        Me.ckOp_restmat.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOp_restmat.Location = New System.Drawing.Point(25, 63)
        Me.ckOp_restmat.Name = "ckOp_restmat"
        Me.ckOp_restmat.NTSCheckValue = "S"
        Me.ckOp_restmat.NTSUnCheckValue = "N"
        Me.ckOp_restmat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOp_restmat.Properties.Appearance.Options.UseBackColor = True
        Me.ckOp_restmat.Properties.AutoHeight = False
        Me.ckOp_restmat.Properties.Caption = "Restituito materiale in conto/lavoro"
        Me.ckOp_restmat.Size = New System.Drawing.Size(195, 19)
        Me.ckOp_restmat.TabIndex = 130
        '
        'ckOp_arrmat
        '
        Me.ckOp_arrmat.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOp_arrmat.Location = New System.Drawing.Point(25, 38)
        Me.ckOp_arrmat.Name = "ckOp_arrmat"
        Me.ckOp_arrmat.NTSCheckValue = "S"
        Me.ckOp_arrmat.NTSUnCheckValue = "N"
        Me.ckOp_arrmat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOp_arrmat.Properties.Appearance.Options.UseBackColor = True
        Me.ckOp_arrmat.Properties.AutoHeight = False
        Me.ckOp_arrmat.Properties.Caption = "Arrivato materiale in conto/lavoro"
        Me.ckOp_arrmat.Size = New System.Drawing.Size(188, 19)
        Me.ckOp_arrmat.TabIndex = 129
        '
        'ckOp_rma
        '
        Me.ckOp_rma.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOp_rma.Location = New System.Drawing.Point(25, 13)
        Me.ckOp_rma.Name = "ckOp_rma"
        Me.ckOp_rma.NTSCheckValue = "S"
        Me.ckOp_rma.NTSUnCheckValue = "N"
        Me.ckOp_rma.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOp_rma.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ckOp_rma.Properties.Appearance.Options.UseBackColor = True
        Me.ckOp_rma.Properties.Appearance.Options.UseFont = True
        Me.ckOp_rma.Properties.AutoHeight = False
        Me.ckOp_rma.Properties.Caption = "Reso merce autorizzato"
        Me.ckOp_rma.Size = New System.Drawing.Size(165, 19)
        Me.ckOp_rma.TabIndex = 128
        '
        'lbXx_opcodcfam
        '
        Me.lbXx_opcodcfam.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opcodcfam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opcodcfam.Location = New System.Drawing.Point(253, 170)
        Me.lbXx_opcodcfam.Name = "lbXx_opcodcfam"
        Me.lbXx_opcodcfam.NTSDbField = ""
        Me.lbXx_opcodcfam.Size = New System.Drawing.Size(509, 20)
        Me.lbXx_opcodcfam.TabIndex = 143
        Me.lbXx_opcodcfam.Tooltip = ""
        Me.lbXx_opcodcfam.UseMnemonic = False
        '
        'edOp_codcfam
        '
        Me.edOp_codcfam.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codcfam.EditValue = ""
        Me.edOp_codcfam.Location = New System.Drawing.Point(168, 170)
        Me.edOp_codcfam.Name = "edOp_codcfam"
        Me.edOp_codcfam.NTSDbField = ""
        Me.edOp_codcfam.NTSForzaVisZoom = False
        Me.edOp_codcfam.NTSOldValue = ""
        Me.edOp_codcfam.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codcfam.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codcfam.Properties.AutoHeight = False
        Me.edOp_codcfam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_codcfam.Properties.MaxLength = 65536
        Me.edOp_codcfam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codcfam.Size = New System.Drawing.Size(79, 20)
        Me.edOp_codcfam.TabIndex = 142
        '
        'lbOp_codcfam
        '
        Me.lbOp_codcfam.AutoSize = True
        Me.lbOp_codcfam.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codcfam.Location = New System.Drawing.Point(23, 173)
        Me.lbOp_codcfam.Name = "lbOp_codcfam"
        Me.lbOp_codcfam.NTSDbField = ""
        Me.lbOp_codcfam.Size = New System.Drawing.Size(91, 13)
        Me.lbOp_codcfam.TabIndex = 141
        Me.lbOp_codcfam.Text = "Linea/Famiglia CA"
        Me.lbOp_codcfam.Tooltip = ""
        Me.lbOp_codcfam.UseMnemonic = False
        '
        'edOp_codcena
        '
        Me.edOp_codcena.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_codcena.EditValue = "0"
        Me.edOp_codcena.Location = New System.Drawing.Point(168, 148)
        Me.edOp_codcena.Name = "edOp_codcena"
        Me.edOp_codcena.NTSDbField = ""
        Me.edOp_codcena.NTSFormat = "0"
        Me.edOp_codcena.NTSForzaVisZoom = False
        Me.edOp_codcena.NTSOldValue = ""
        Me.edOp_codcena.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_codcena.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_codcena.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_codcena.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_codcena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_codcena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_codcena.Properties.AutoHeight = False
        Me.edOp_codcena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_codcena.Properties.MaxLength = 65536
        Me.edOp_codcena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_codcena.Size = New System.Drawing.Size(79, 20)
        Me.edOp_codcena.TabIndex = 140
        '
        'lbXx_opcodcena
        '
        Me.lbXx_opcodcena.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opcodcena.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opcodcena.Location = New System.Drawing.Point(253, 148)
        Me.lbXx_opcodcena.Name = "lbXx_opcodcena"
        Me.lbXx_opcodcena.NTSDbField = ""
        Me.lbXx_opcodcena.Size = New System.Drawing.Size(509, 20)
        Me.lbXx_opcodcena.TabIndex = 139
        Me.lbXx_opcodcena.Tooltip = ""
        Me.lbXx_opcodcena.UseMnemonic = False
        '
        'lbOp_codcena
        '
        Me.lbOp_codcena.AutoSize = True
        Me.lbOp_codcena.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_codcena.Location = New System.Drawing.Point(22, 151)
        Me.lbOp_codcena.Name = "lbOp_codcena"
        Me.lbOp_codcena.NTSDbField = ""
        Me.lbOp_codcena.Size = New System.Drawing.Size(57, 13)
        Me.lbOp_codcena.TabIndex = 138
        Me.lbOp_codcena.Text = "Centro CA"
        Me.lbOp_codcena.Tooltip = ""
        Me.lbOp_codcena.UseMnemonic = False
        '
        'edOp_numcontrp
        '
        Me.edOp_numcontrp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_numcontrp.EditValue = "0"
        Me.edOp_numcontrp.Location = New System.Drawing.Point(168, 126)
        Me.edOp_numcontrp.Name = "edOp_numcontrp"
        Me.edOp_numcontrp.NTSDbField = ""
        Me.edOp_numcontrp.NTSFormat = "0"
        Me.edOp_numcontrp.NTSForzaVisZoom = False
        Me.edOp_numcontrp.NTSOldValue = ""
        Me.edOp_numcontrp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_numcontrp.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_numcontrp.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_numcontrp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_numcontrp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_numcontrp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_numcontrp.Properties.AutoHeight = False
        Me.edOp_numcontrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_numcontrp.Properties.MaxLength = 65536
        Me.edOp_numcontrp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_numcontrp.Size = New System.Drawing.Size(79, 20)
        Me.edOp_numcontrp.TabIndex = 137
        '
        'lbOp_numcontrp
        '
        Me.lbOp_numcontrp.AutoSize = True
        Me.lbOp_numcontrp.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_numcontrp.Location = New System.Drawing.Point(22, 129)
        Me.lbOp_numcontrp.Name = "lbOp_numcontrp"
        Me.lbOp_numcontrp.NTSDbField = ""
        Me.lbOp_numcontrp.Size = New System.Drawing.Size(131, 13)
        Me.lbOp_numcontrp.TabIndex = 136
        Me.lbOp_numcontrp.Text = "Numero contratto passivo"
        Me.lbOp_numcontrp.Tooltip = ""
        Me.lbOp_numcontrp.UseMnemonic = False
        '
        'edOp_contofatf
        '
        Me.edOp_contofatf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_contofatf.EditValue = "0"
        Me.edOp_contofatf.Location = New System.Drawing.Point(168, 104)
        Me.edOp_contofatf.Name = "edOp_contofatf"
        Me.edOp_contofatf.NTSDbField = ""
        Me.edOp_contofatf.NTSFormat = "0"
        Me.edOp_contofatf.NTSForzaVisZoom = False
        Me.edOp_contofatf.NTSOldValue = ""
        Me.edOp_contofatf.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_contofatf.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_contofatf.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_contofatf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_contofatf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_contofatf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_contofatf.Properties.AutoHeight = False
        Me.edOp_contofatf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_contofatf.Properties.MaxLength = 65536
        Me.edOp_contofatf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_contofatf.Size = New System.Drawing.Size(79, 20)
        Me.edOp_contofatf.TabIndex = 135
        '
        'lbXx_opcontofatf
        '
        Me.lbXx_opcontofatf.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opcontofatf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opcontofatf.Location = New System.Drawing.Point(253, 105)
        Me.lbXx_opcontofatf.Name = "lbXx_opcontofatf"
        Me.lbXx_opcontofatf.NTSDbField = ""
        Me.lbXx_opcontofatf.Size = New System.Drawing.Size(509, 20)
        Me.lbXx_opcontofatf.TabIndex = 134
        Me.lbXx_opcontofatf.Tooltip = ""
        Me.lbXx_opcontofatf.UseMnemonic = False
        '
        'lbOp_contofatf
        '
        Me.lbOp_contofatf.AutoSize = True
        Me.lbOp_contofatf.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_contofatf.Location = New System.Drawing.Point(22, 107)
        Me.lbOp_contofatf.Name = "lbOp_contofatf"
        Me.lbOp_contofatf.NTSDbField = ""
        Me.lbOp_contofatf.Size = New System.Drawing.Size(81, 13)
        Me.lbOp_contofatf.TabIndex = 133
        Me.lbOp_contofatf.Text = "Conto fornitore"
        Me.lbOp_contofatf.Tooltip = ""
        Me.lbOp_contofatf.UseMnemonic = False
        '
        'edOp_contofat
        '
        Me.edOp_contofat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_contofat.EditValue = "0"
        Me.edOp_contofat.Location = New System.Drawing.Point(168, 82)
        Me.edOp_contofat.Name = "edOp_contofat"
        Me.edOp_contofat.NTSDbField = ""
        Me.edOp_contofat.NTSFormat = "0"
        Me.edOp_contofat.NTSForzaVisZoom = False
        Me.edOp_contofat.NTSOldValue = ""
        Me.edOp_contofat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_contofat.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_contofat.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_contofat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_contofat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_contofat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_contofat.Properties.AutoHeight = False
        Me.edOp_contofat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_contofat.Properties.MaxLength = 65536
        Me.edOp_contofat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_contofat.Size = New System.Drawing.Size(79, 20)
        Me.edOp_contofat.TabIndex = 132
        '
        'lbXx_opcontofat
        '
        Me.lbXx_opcontofat.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opcontofat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opcontofat.Location = New System.Drawing.Point(253, 82)
        Me.lbXx_opcontofat.Name = "lbXx_opcontofat"
        Me.lbXx_opcontofat.NTSDbField = ""
        Me.lbXx_opcontofat.Size = New System.Drawing.Size(509, 20)
        Me.lbXx_opcontofat.TabIndex = 131
        Me.lbXx_opcontofat.Tooltip = ""
        Me.lbXx_opcontofat.UseMnemonic = False
        '
        'lbOp_contofat
        '
        Me.lbOp_contofat.AutoSize = True
        Me.lbOp_contofat.BackColor = System.Drawing.Color.Transparent
        Me.lbOp_contofat.Location = New System.Drawing.Point(22, 85)
        Me.lbOp_contofat.Name = "lbOp_contofat"
        Me.lbOp_contofat.NTSDbField = ""
        Me.lbOp_contofat.Size = New System.Drawing.Size(132, 13)
        Me.lbOp_contofat.TabIndex = 130
        Me.lbOp_contofat.Text = "Conto fatturazione cliente"
        Me.lbOp_contofat.Tooltip = ""
        Me.lbOp_contofat.UseMnemonic = False
        '
        'fmFrame8
        '
        Me.fmFrame8.AllowDrop = True
        Me.fmFrame8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFrame8.Appearance.Options.UseBackColor = True
        Me.fmFrame8.Controls.Add(Me.cmdGeneraCommessa)
        Me.fmFrame8.Controls.Add(Me.lbXx_opcommeca)
        Me.fmFrame8.Controls.Add(Me.ckOp_apcomm)
        Me.fmFrame8.Controls.Add(Me.edOp_commeca)
        Me.fmFrame8.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFrame8.Location = New System.Drawing.Point(9, 16)
        Me.fmFrame8.Name = "fmFrame8"
        Me.fmFrame8.ShowCaption = False
        Me.fmFrame8.Size = New System.Drawing.Size(756, 46)
        Me.fmFrame8.TabIndex = 129
        '
        'cmdGeneraCommessa
        '
        Me.cmdGeneraCommessa.ImagePath = ""
        Me.cmdGeneraCommessa.ImageText = ""
        Me.cmdGeneraCommessa.Location = New System.Drawing.Point(620, 14)
        Me.cmdGeneraCommessa.Name = "cmdGeneraCommessa"
        Me.cmdGeneraCommessa.NTSContextMenu = Nothing
        Me.cmdGeneraCommessa.Size = New System.Drawing.Size(133, 20)
        Me.cmdGeneraCommessa.TabIndex = 130
        Me.cmdGeneraCommessa.Text = "Genera Commessa"
        '
        'lbXx_opcommeca
        '
        Me.lbXx_opcommeca.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_opcommeca.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_opcommeca.Location = New System.Drawing.Point(244, 14)
        Me.lbXx_opcommeca.Name = "lbXx_opcommeca"
        Me.lbXx_opcommeca.NTSDbField = ""
        Me.lbXx_opcommeca.Size = New System.Drawing.Size(370, 20)
        Me.lbXx_opcommeca.TabIndex = 126
        Me.lbXx_opcommeca.Tooltip = ""
        Me.lbXx_opcommeca.UseMnemonic = False
        '
        'ckOp_apcomm
        '
        Me.ckOp_apcomm.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOp_apcomm.Enabled = False
        Me.ckOp_apcomm.Location = New System.Drawing.Point(16, 13)
        Me.ckOp_apcomm.Name = "ckOp_apcomm"
        Me.ckOp_apcomm.NTSCheckValue = "S"
        Me.ckOp_apcomm.NTSUnCheckValue = "N"
        Me.ckOp_apcomm.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOp_apcomm.Properties.Appearance.Options.UseBackColor = True
        Me.ckOp_apcomm.Properties.AutoHeight = False
        Me.ckOp_apcomm.Properties.Caption = "Aperta commessa"
        Me.ckOp_apcomm.Size = New System.Drawing.Size(119, 19)
        Me.ckOp_apcomm.TabIndex = 128
        '
        'edOp_commeca
        '
        Me.edOp_commeca.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOp_commeca.EditValue = "0"
        Me.edOp_commeca.Location = New System.Drawing.Point(159, 14)
        Me.edOp_commeca.Name = "edOp_commeca"
        Me.edOp_commeca.NTSDbField = ""
        Me.edOp_commeca.NTSFormat = "0"
        Me.edOp_commeca.NTSForzaVisZoom = False
        Me.edOp_commeca.NTSOldValue = ""
        Me.edOp_commeca.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOp_commeca.Properties.Appearance.Options.UseBackColor = True
        Me.edOp_commeca.Properties.Appearance.Options.UseTextOptions = True
        Me.edOp_commeca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOp_commeca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOp_commeca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOp_commeca.Properties.AutoHeight = False
        Me.edOp_commeca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOp_commeca.Properties.MaxLength = 65536
        Me.edOp_commeca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOp_commeca.Size = New System.Drawing.Size(79, 20)
        Me.edOp_commeca.TabIndex = 127
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1500
        '
        'fmFilt
        '
        Me.fmFilt.AllowDrop = True
        Me.fmFilt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFilt.Appearance.Options.UseBackColor = True
        Me.fmFilt.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmFilt.AppearanceCaption.Options.UseFont = True
        Me.fmFilt.Controls.Add(Me.grFilt)
        Me.fmFilt.Controls.Add(Me.pnFiltTop)
        Me.fmFilt.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFilt.Location = New System.Drawing.Point(117, 91)
        Me.fmFilt.Name = "fmFilt"
        Me.fmFilt.Size = New System.Drawing.Size(747, 439)
        Me.fmFilt.TabIndex = 60
        Me.fmFilt.Text = "Attività e chiamate esistenti"
        '
        'grFilt
        '
        Me.grFilt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grFilt.EmbeddedNavigator.Name = ""
        Me.grFilt.Location = New System.Drawing.Point(2, 84)
        Me.grFilt.MainView = Me.grvFilt
        Me.grFilt.Name = "grFilt"
        Me.grFilt.Size = New System.Drawing.Size(743, 353)
        Me.grFilt.TabIndex = 565
        Me.grFilt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvFilt})
        '
        'grvFilt
        '
        Me.grvFilt.ActiveFilterEnabled = False
    End Sub

#End Region

#End Region

#End Region

End Class
