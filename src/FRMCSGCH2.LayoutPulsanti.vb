Imports SytaVan.CORE
Imports SytaVan.CORE.RIBBON
Imports SytaVan.CORE.RIBBON.CONTROLS
Imports System.ComponentModel

Partial Class FRMCSGCH2
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGCH2))
        Me.cmdAnnullaRicambi.Name = "cmdAnnullaRicambi"
        Me.cmdAnnullaRicambi.NTSContextMenu = Nothing
        Me.cmdAnnullaRicambi.Size = New System.Drawing.Size(170, 28)
        Me.cmdAnnullaRicambi.TabIndex = 120
        Me.cmdAnnullaRicambi.Text = "ANNULLA TUTTO"
        Me.cmdRicambiRitorna.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdRicambiRitorna.Appearance.Options.UseFont = True
        Me.cmdRicambiRitorna.Image = CType(resources.GetObject("cmdRicambiRitorna.Image"), System.Drawing.Image)
        Me.cmdRicambiRitorna.ImagePath = ""
        Me.cmdRicambiRitorna.ImageText = ""
        Me.cmdRicambiRitorna.Location = New System.Drawing.Point(2, 3)
        Me.cmdRicambiRitorna.Name = "cmdRicambiRitorna"
        Me.cmdRicambiRitorna.NTSContextMenu = Nothing
        Me.cmdRicambiRitorna.Size = New System.Drawing.Size(170, 28)
        Me.cmdRicambiRitorna.TabIndex = 119
        Me.cmdRicambiRitorna.Text = "(torna all'Attività')"
        Me.pnTastieraIPad4.AllowDrop = True
        Me.pnTastieraIPad4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTastieraIPad4.Appearance.Options.UseBackColor = True
        Me.pnTastieraIPad4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTastieraIPad4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTastieraIPad4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnTastieraIPad4.Location = New System.Drawing.Point(0, 225)
        Me.pnTastieraIPad4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTastieraIPad4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTastieraIPad4.Name = "pnTastieraIPad4"
        Me.pnTastieraIPad4.NTSActiveTrasparency = True
        Me.pnTastieraIPad4.Size = New System.Drawing.Size(731, 220)
        Me.pnTastieraIPad4.TabIndex = 149
        Me.pnTab5.AllowDrop = True
        Me.pnTab5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab5.Appearance.Options.UseBackColor = True
        Me.pnTab5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab5.Controls.Add(Me.pnPulsantiTab5)
        Me.pnTab5.Controls.Add(Me.edNote)
        Me.pnTab5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab5.Location = New System.Drawing.Point(0, 30)
        Me.pnTab5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab5.Name = "pnTab5"
        Me.pnTab5.NTSActiveTrasparency = True
        Me.pnTab5.Size = New System.Drawing.Size(731, 445)
        Me.pnTab5.TabIndex = 93
        Me.pnTab5.Text = "NtsPanel4"
        Me.pnPulsantiTab5.AllowDrop = True
        Me.pnPulsantiTab5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsantiTab5.Appearance.Options.UseBackColor = True
        Me.pnPulsantiTab5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsantiTab5.Controls.Add(Me.cmdRitorna)
        Me.pnPulsantiTab5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsantiTab5.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsantiTab5.Location = New System.Drawing.Point(646, 0)
        Me.pnPulsantiTab5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnPulsantiTab5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnPulsantiTab5.Name = "pnPulsantiTab5"
        Me.pnPulsantiTab5.NTSActiveTrasparency = True
        Me.pnPulsantiTab5.Size = New System.Drawing.Size(85, 445)
        Me.pnPulsantiTab5.TabIndex = 131
        Me.cmdRitorna.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdRitorna.Appearance.Options.UseFont = True
        Me.cmdRitorna.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdRitorna.Image = CType(resources.GetObject("cmdRitorna.Image"), System.Drawing.Image)
        Me.cmdRitorna.ImagePath = ""
        Me.cmdRitorna.ImageText = ""
        Me.cmdRitorna.Location = New System.Drawing.Point(0, 0)
        Me.cmdRitorna.Name = "cmdRitorna"
        Me.cmdRitorna.NTSContextMenu = Nothing
        Me.cmdRitorna.Size = New System.Drawing.Size(85, 28)
        Me.cmdRitorna.TabIndex = 119
        Me.edNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edNote.Enabled = False
        Me.edNote.Location = New System.Drawing.Point(0, 0)
        Me.edNote.Name = "edNote"
        Me.edNote.NTSDbField = ""
        Me.edNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNote.Size = New System.Drawing.Size(731, 445)
        Me.edNote.TabIndex = 4
        Me.pnTab6.AllowDrop = True
        Me.pnTab6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab6.Appearance.Options.UseBackColor = True
        Me.pnTab6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab6.Controls.Add(Me.lbTab6)
        Me.pnTab6.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab6.Location = New System.Drawing.Point(0, 30)
        Me.pnTab6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab6.Name = "pnTab6"
        Me.pnTab6.NTSActiveTrasparency = True
        Me.pnTab6.Size = New System.Drawing.Size(731, 445)
        Me.pnTab6.TabIndex = 94
        Me.pnTab6.Text = "NtsPanel1"
        Me.lbTab6.BackColor = System.Drawing.Color.Transparent
        Me.lbTab6.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbTab6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTab6.ForeColor = System.Drawing.Color.Red
        Me.lbTab6.Location = New System.Drawing.Point(0, 0)
        Me.lbTab6.Name = "lbTab6"
        Me.lbTab6.NTSDbField = ""
        Me.lbTab6.Size = New System.Drawing.Size(731, 72)
        Me.lbTab6.TabIndex = 45
        Me.lbTab6.Text = "NON ESISTONO CHIAMATE DA EVADERE PER L'OPERATORE CORRENTE"
        Me.lbTab6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbTab6.Tooltip = ""
        Me.lbTab6.UseMnemonic = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(731, 475)
        Me.Controls.Add(Me.pnTab1)
        Me.Controls.Add(Me.pnTab3)
        Me.Controls.Add(Me.pnTab2)
        Me.Controls.Add(Me.pnTab5)
        Me.Controls.Add(Me.pnTab6)
        Me.Controls.Add(Me.pnTab4)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "FRMCSGCH2"
        Me.NTSLastControlFocussed = Me.grAttprevc
        Me.Text = "CHIUSURA VELOCE CHIAMATE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1.ResumeLayout(False)
        CType(Me.grChia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvChia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsantiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsantiTab1.ResumeLayout(False)
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab2.ResumeLayout(False)
        CType(Me.grAttprevc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvAttprevc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsantiTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsantiTab2.ResumeLayout(False)
        CType(Me.pnTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab3.ResumeLayout(False)
        CType(Me.pnTastieraIPad3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab3Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab3Top.ResumeLayout(False)
        CType(Me.grAttconscd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvAttconscd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab3Note, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab3Note.ResumeLayout(False)
        Me.pnTab3Note.PerformLayout()
        CType(Me.edAttconscNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsantiTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsantiTab3.ResumeLayout(False)
        CType(Me.pnTab4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab4.ResumeLayout(False)
        CType(Me.pnTab4Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab4Top.ResumeLayout(False)
        CType(Me.grNnricambi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvNnricambi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab3Esistenza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab3Esistenza.ResumeLayout(False)
        CType(Me.pnPulsantiTab4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsantiTab4.ResumeLayout(False)
        CType(Me.pnTastieraIPad4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab5.ResumeLayout(False)
        CType(Me.pnPulsantiTab5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsantiTab5.ResumeLayout(False)
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
