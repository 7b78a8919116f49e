' Edits the serial-number detail of one service call, bound through dcDchi to the NNCHIMAT table
' that the attached CLECSGCHI entity keeps in dsShared. The caller runs Init, then InitEntity, and
' only then shows the form, because Load reads both oApp and oCleGchi. Load binds the grid, copies
' the call's article from NNCHIAM row 0 into strCodartTmp and blanks the entity's output fields.
' Most toolbar actions, row commits and closing go through Salva first, and a failed save stops
' them. A pick leaves article and serial on the entity for the caller to read after the form
' closes.
Imports SytaVan.CLN__STD

Public Class FRMCSDCHI

    ''' <summary>
    ''' Entity shared with the caller and with FRMCSVDMG; all grid data, saves and zoom queries go
    ''' through it.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP
    Public dcDchi As New BindingSource
    ''' <summary>
    ''' Article used to filter the zooms; starts as the call's op_codart and is filled from the
    ''' first selected serial only when still empty.
    ''' </summary>
    Public strCodartTmp As String

    ''' <summary>
    ''' InitializeComponent runs here rather than in a constructor, so no control exists until Init
    ''' has been called; the function always returns True.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An explicit company wins; an empty Ditta (the default) falls back to the application's
        ' current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'Inserimento in frm__Chil
        GctlTipoDoc = ""

        InitializeComponent()
        ' The designed size becomes the lower bound, so the user can enlarge the form but not
        ' shrink it below its layout.
        MinimumSize = Size
        Return True
    End Function

    Public Overridable Sub InitControls()
        Dim Ex As Exception, strRet As String = ""

        ' Paired with the closing call after the Try block, which still runs when an error has
        ' been handled by GestError.
        InitControlsBeginEndInit(Me, False)

        Try
            ' Glyph errors are swallowed on their own, so a missing image directory does not skip
            ' the column setup below.
            Try
                Me.tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.gif"
                Me.tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.gif"
                Me.tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.gif"
                Me.tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.gif"
                Me.tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.gif"
                Me.tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
                Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch Ex
            End Try

            tlbMain.NTSSetToolTip()

            grvDchi.NTSSetParam(oMenu, oApp.Tr(Me, 128788386634737149, "Dettaglio matricole"))
            ' Numeric columns take a default text of "0", 9 digits, no decimals and a range of 0
            ' to 999999999.
            instid.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129466330017968750, "instid"), "0", 9, 0, 999999999)
            codditt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466330018125000, "codditt"), 12, False)
            cm_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129466330018281250, "cm_codchia"), "0", 9, 0, 999999999)
            ' The article column uses the table-lookup variant, unlike the plain string columns
            ' around it.
            cm_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129466330018437500, "Articolo"), 1, False)
            xx_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466330018593750, "Descr. articolo"), 0, True)
            cm_matric.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466330018750000, "Matricola"), 30, False)
            cm_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466330018906250, "Note"), 0, True)
            cm_ultagg.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129466330019062500, "cm_ultagg"), False)
            cm_opnome.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466330019218750, "cm_opnome"), 20, False)

            ' Script hook runs after every column is configured, so scripts see the final
            ' parameters.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch Ex
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    ''' <summary>
    ''' Must run before the form loads, since Load dereferences oCleGchi straight away.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        oCleGchi = cleGchi

        ' Removing before adding keeps one subscription when InitEntity is called twice; removing
        ' a handler that is not attached does nothing in VB.
        RemoveHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    ''' <summary>
    ''' Commits the value still being edited into its row, checks the form's control rules, then
    ''' asks the entity to save with False. Any failed step returns False. After an exception the
    ''' function ends without a Return, so VB hands back False as well.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ValidaLastControl()

            If Not GctlControllaOutNotEqual() Then Return False

            If Not oCleGchi.DchiSalva(False) Then Return False

            Return True
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

#Region "Eventi oggetti NTS"
    Public Overridable Sub FRMCSDCHI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Controls are configured before binding so the grid columns already carry their
            ' parameters when data arrives.
            InitControls()

            dcDchi.DataSource = oCleGchi.dsShared.Tables("NNCHIMAT")
            grDchi.DataSource = dcDchi
            ' Assumes the call header has at least one row; if it has none, the exception ends in
            ' the handler below and the grid stays bound without the rest of the setup.
            strCodartTmp = NTSCStr(oCleGchi.dsShared.Tables("NNCHIAM").Rows(0)("op_codart"))
            ' Cleared so that closing without a pick hands back an empty article and serial.
            ' Only tlbPrelevaMatr sets them.
            oCleGchi.strDchiMatricOut = ""
            oCleGchi.strDchiCodartOut = ""

            lbDescr.Text = oApp.Tr(Me, 130990776420622719, "Chiamata: ") & CStrSQL(NTSCStr(oCleGchi.lCodchia)) & " - " & NTSCStr(oCleGchi.dsShared.Tables("NNCHIAM").Rows(0)("op_oggetto"))

            ' Runs after binding so the control rules apply to the bound grid.
            GctlSetRoules()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSDCHI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Unbinding before Dispose detaches the shared table from the grid, so the table
            ' itself outlives the form.
            dcDchi.DataSource = Nothing
            dcDchi.Dispose()
        Catch Ex As Exception
        End Try
    End Sub

    Public Overridable Sub FRMCSDCHI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Every way of closing, including the window's close button, tlbEsci, tlbPrelevaMatr
            ' and the delete-all button, passes through here. Salva therefore runs once more on
            ' close, and a failure keeps the form open.
            If Not Salva() Then e.Cancel = True
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            grvDchi.NTSNuovo("")
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            ' NTSDeleteRigaCorrente returns False when nothing is deleted, and then nothing is
            ' saved.
            If Not grvDchi.NTSDeleteRigaCorrente(dcDchi, True, Nothing) Then Exit Sub

            ' Persists the deletion immediately, passing True where Salva passes False.
            oCleGchi.DchiSalva(True)
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' Restore is bracketed by the grid's Before and After calls. The entity restores the
            ' row at the BindingSource position under its current filter, so position and filter
            ' must still describe the same row.
            If Not grvDchi.NTSRipristinaRigaCorrenteBefore(dcDchi, True) Then Exit Sub

            oCleGchi.DchiRipristina(dcDchi.Position, dcDchi.Filter)

            grvDchi.NTSRipristinaRigaCorrenteAfter()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim objOut As Control = Nothing, oParam As New CLE__PATB
        Dim Ex As Exception
        Try
            objOut = NTSFindControlForZoom()
            ' Without a zoomable focused control no zoom opens.
            If objOut Is Nothing Then Exit Sub

            NTSCallStandardZoom()
        Catch Ex
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Closing only after a successful save; FormClosing then saves again before the form
            ' actually closes.
            If Not Salva() Then Exit Sub

            Close()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub tlbCancellaMatricole_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancellaMatricole.ItemClick
        Try
            ' With no rows there is nothing to delete and no question is asked.
            If oCleGchi.dsShared.Tables("NNCHIMAT").Rows.Count = 0 Then Exit Sub

            If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129465756442691023, "Attenzione!" & vbCrLf & _
                                                                          "Premendo 'Sì' saranno eliminate TUTTE le matricole relative alla chiamata." & vbCrLf & _
                                                                          "Procedere con la cancellazione totale ed uscire?")) = DialogResult.No Then
                Exit Sub
            End If

            ' Clear removes rows outright instead of marking them Deleted, and AcceptChanges then
            ' leaves no pending change in the table before the close-time save.
            oCleGchi.dsShared.Tables("NNCHIMAT").Clear()
            oCleGchi.dsShared.Tables("NNCHIMAT").AcceptChanges()

            Close()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbSelezionaMatr_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSelezionaMatr.ItemClick
        Dim oParam As New CLE__PATB, ds As DataSet = Nothing, i As Int32, strErrMess As String = "", strCodartSele As String = ""
        Dim Righe() As DataRow, oDtLead As New DataTable, lConto As Int32, lCoddest As Int32
        Try
            Cursor = Cursors.WaitCursor

            ' A lead on the call header is required because the serial query is built from the
            ' lead's account and destination.
            If NTSCInt(oCleGchi.dsShared.Tables("NNCHIAM").Rows(0)("op_codlead")) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130234653137203342, "Codice lead obbligatorio. Selezionare il codice lead nella testata della chiamata."))
                Exit Sub
            End If

            ' If the lead lookup fails, lConto and lCoddest stay 0 and the query is still built
            ' with those zeros.
            If oMenu.ValCodiceDb(NTSCStr(oCleGchi.dsShared.Tables("NNCHIAM").Rows(0)("op_codlead")), DittaCorrente, _
                                  "LEADS", "N", strErrMess, oDtLead, "", "", "") Then

                lConto = NTSCInt(oDtLead.Rows(0)("le_conto"))
                lCoddest = NTSCInt(oDtLead.Rows(0)("le_coddest"))
            End If

            oParam.strCodart = strCodartTmp
            oParam.lContoCF = lConto
            oParam.lCoddest = lCoddest
            oParam.strCodPdc = oCleGchi.GetQueryMatricoleFromContoCoddestcodart(lConto, lCoddest, strCodartTmp)

            NTSZOOM.ZoomStrIn("ZOOMMATRICOLE", "", oParam)

            ' The zoom returns its result in oParam.oParam; Nothing means the user left without a
            ' selection, and the detail is left untouched.
            ds = CType(oParam.oParam, DataSet)
            If ds Is Nothing Then Exit Sub

            If oCleGchi.dsShared.Tables("NNCHIMAT").Rows.Count > 0 Then
                If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130893760650499342, _
                                                        "Eliminare le matricole presenti nel dettaglio?")) = DialogResult.Yes Then

                    ' Existing rows are removed only on Yes; on No the imported serials are added
                    ' to them.
                    oCleGchi.dsShared.Tables("NNCHIMAT").Clear()
                    oCleGchi.dsShared.Tables("NNCHIMAT").AcceptChanges()
                End If
            End If

            ' Only rows flagged 'S' are taken, sorted by article so that a mix of articles shows
            ' up as a change in the loop.
            Righe = ds.Tables("NNMATRICS").Select("xx_seleziona = 'S'", "rl_codart")

            ' Each row is compared with the first row's article. For example, selections A1, A1,
            ' B2 stop at index 2. The clearing above has already happened by then.
            For i = 0 To Righe.Length - 1
                If i = 0 Then
                    strCodartSele = NTSCStr(Righe(0)("rl_codart"))
                ElseIf strCodartSele <> NTSCStr(Righe(i)("rl_codart")) Then
                    If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130893760995177109, _
                                                            "Attenzione!" & vbCrLf & _
                                                            "La selezione delle matricole è stata fatta su articoli diversi." & vbCrLf & _
                                                            "Pertanto l'importazione delle matricole NON è stata effettuata." & vbCrLf & _
                                                            "Ripetre la selezione delle matricole?")) = DialogResult.No Then Exit Sub

                    ' Yes reopens the selection by calling this handler again; No leaves without
                    ' importing anything.
                    tlbSelezionaMatr_ItemClick(sender, e)
                    Exit Sub
                End If
            Next

            ' A non-empty strCodartTmp is kept even when the selected serials belong to another
            ' article.
            If strCodartTmp = "" And Righe.Length > 0 Then strCodartTmp = NTSCStr(Righe(0)("rl_codart"))

            If Not oCleGchi.ImportaMatricole(ds) Then Exit Sub

            ' Rebinding refreshes the grid after the import has changed the shared table.
            dcDchi.DataSource = oCleGchi.dsShared.Tables("NNCHIMAT")
            grDchi.DataSource = dcDchi
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Finally also runs on each early Exit Sub, so the wait cursor never stays on.
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Overridable Sub tlbDatiMatr_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDatiMatr.ItemClick
        Dim oFrm As FRMCSVDMG = Nothing, oParam As New CLE__CLDP
        Try
            If oCleGchi.dsShared.Tables("NNCHIMAT").Rows.Count = 0 Then Exit Sub

            If grvDchi.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            ' Saving first means the warranty form reads persisted data rather than unsaved edits.
            If Not Salva() Then Exit Sub

            If strCodartTmp = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129465771117439140, "Il dettaglio matricole corrente, NON è associato ad un articolo valido." & vbCrLf & _
                                                                "Selezionare delle matricole dall'apposita funzione" & vbCrLf & _
                                                                "o indicare un codice articolo valido nella gestione delle chiamate" & vbCrLf & _
                                                                "prima di passare alla visualizzazione dei dati matricola/garanzia."))
                Exit Sub
            End If

            ' Article and serial reach FRMCSVDMG through the shared entity, not through oParam.
            oCleGchi.strVdmgCodart = strCodartTmp
            oCleGchi.strVdmgMatric = NTSCStr(grvDchi.NTSGetCurrentDataRow("cm_matric"))

            oFrm = CType(NTSNewFormModal("FRMCSVDMG"), FRMCSVDMG)

            ' Entity first, then Init, in the same order this form expects from its own caller.
            oFrm.InitEntity(oCleGchi)
            oFrm.Init(oMenu, oParam, DittaCorrente, Nothing)

            oFrm.ShowDialog()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Disposed in Finally so the modal form is released even when Init or ShowDialog
            ' throws.
            If Not oFrm Is Nothing Then oFrm.Dispose()
            oFrm = Nothing
        End Try
    End Sub

    Public Overridable Sub tlbStoriaMovimenti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStoriaMovimenti.ItemClick
        Dim strTipo As String = "", oParam As New CLE__PATB

        Try
            If oCleGchi.dsShared.Tables("NNCHIMAT").Rows.Count = 0 Then Exit Sub

            If grvDchi.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            If Not Salva() Then Exit Sub

            If strCodartTmp = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129465774678996000, "Il dettaglio matricole corrente, NON è associato ad un articolo valido." & vbCrLf & _
                                                                "Selezionare delle matricole dall'apposita funzione" & vbCrLf & _
                                                                "o indicare un codice articolo valido nella gestione delle chiamate" & vbCrLf & _
                                                                "prima di passare alla visualizzazione storia movimenti di magazzino."))
                Exit Sub
            End If

            ' Positional parameter list: each value's meaning comes from its place between
            ' semicolons, so adding or dropping a field shifts every field after it.
            strTipo = "BNMGSCHE" & ";"                                                      'TIPO DOCUMENTO 
            strTipo += ";"                                                                  'CONTO E FORNITORE
            strTipo += ";"                                                                  'COD DESTINAZIONE
            strTipo += IntSetDate("01/01/1900") & ";"                                       'DATA INIZIALE
            strTipo += IntSetDate("31/12/2099") & ";"                                       'DATA FINALE
            strTipo += 0 & ";"
            strTipo += 9999 & ";"
            ' The same article as both start and end limits the history to that one article.
            strTipo += strCodartTmp & ";"                                                   'CODARTINIZIALE
            strTipo += strCodartTmp & ";"                                                   'CODARTFINALE
            strTipo += 0 & ";"
            strTipo += 999999999 & ";"
            ' Start and end serial are both the focused row's serial, so only that serial's
            ' movements are listed.
            strTipo += NTSCStr(grvDchi.NTSGetCurrentDataRow("cm_matric")) & ";"
            strTipo += NTSCStr(grvDchi.NTSGetCurrentDataRow("cm_matric")) & ";"
            strTipo += 0 & ";"
            strTipo += 0 & ";"
            strTipo += 0 & ";"
            strTipo += 0 & ";"

            strTipo += "TTSTMATR" & ";"
            strTipo += "TTSTMATS" & ";"

            strTipo += 0 & ";"
            strTipo += 9999 & ";"
            strTipo += 0 & ";"
            strTipo += 999 & ";"
            strTipo += ""

            oParam.strTipo = strTipo

            NTSZOOM.ZoomStrIn("ZOOMSCHEDEARTMATR", DittaCorrente, oParam)
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbPrelevaMatr_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrelevaMatr.ItemClick
        Try
            ' Nothing is returned when the detail is empty or no row is focused; the output fields
            ' keep the blanks set in Load.
            If oCleGchi.dsShared.Tables("NNCHIMAT").Rows.Count = 0 Then Exit Sub

            If grvDchi.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            ' If the save fails, the pick is not made and the form stays open.
            If Not Salva() Then Exit Sub

            oCleGchi.strDchiCodartOut = NTSCStr(grvDchi.NTSGetCurrentDataRow("cm_codart"))
            oCleGchi.strDchiMatricOut = NTSCStr(grvDchi.NTSGetCurrentDataRow("cm_matric"))

            ' Close triggers FormClosing, which saves again before the caller reads the two output
            ' fields.
            Close()
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvDchi_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvDchi.NTSBeforeRowUpdate
        Try
            ' Each row commit saves through Salva; on failure, e.Allow = False keeps the row in
            ' edit instead of accepting it.
            If Not Salva() Then e.Allow = False
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvDchi_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvDchi.NTSFocusedRowChanged
        Dim oRow As DataRow = Nothing
        Try
            ' The event can fire while no entity is attached, and then it does nothing.
            If oCleGchi Is Nothing Then Exit Sub

            ' A row counts as complete only when both article and serial are non-blank after
            ' trimming. For example, article "A1" with serial "  " takes the Else branch.
            If Not (NTSCStr(grvDchi.GetFocusedRowCellValue(cm_codart)).Trim = "") And _
               Not (NTSCStr(grvDchi.GetFocusedRowCellValue(cm_matric)).Trim = "") Then

                ' Complete rows are locked, so their article, serial and note cannot be edited in
                ' the grid.
                cm_codart.Enabled = False
                cm_matric.Enabled = False
                cm_note.Enabled = False
            Else
                ' Incomplete rows hand their columns to GctlSetVisEnab, so the form's control
                ' rules decide instead of forcing them on.
                GctlSetVisEnab(cm_codart, False)
                GctlSetVisEnab(cm_matric, False)
                GctlSetVisEnab(cm_note, False)
            End If
        Catch Ex As Exception
            GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
