' Manages the activities tab of the form: planned activities in ATTPREVC (bound through
' dcAttprevc), the current activity in ATTIVIT (dcAttivit), its movement grid in ATTIVITD
' (dcAttivitd) and the spare parts in RICAMBI (dcNnricambi), all held in dsGchi. Form methods do
' the UI work and hand loading, saving, creation and deletion to oCleGchi, then rebind grids, move
' binding positions and refresh labels and button states. Flags shared with oCleGchi
' (bInSalvataggioAttività, bAttivitHasChanges) and the form's bSaltaValidazioneFatturato are set
' around those calls and reset in Finally blocks. Every method sends exceptions to
' CLN__STD.GestError, so a Boolean function that fails returns False.
Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

#Region "Specifici"

    ''' <summary>
    ''' Moves focus to edOp_opinc and then runs the shared operator-zoom toolbar handler with
    ''' Nothing as event args. cmdZoomApopinc_Click runs the same handler, so the only difference
    ''' between the two buttons is which field has focus when it runs.
    ''' </summary>
    Public Overridable Sub cmdZoomOpopinc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomOpopinc.Click
        Try
            edOp_opinc.Focus()
            tlbRecordZoomOperatore_ItemClick(tlbRecordZoomOperatore, Nothing)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' An empty article code always overrides existing NNCHIMAT rows. Example: NNCHIMAT has 2 rows
    ''' and edOp_codart holds a code, so the flag is False and the field is disabled directly. With
    ''' the field empty the flag is True whatever the row count, and GctlSetVisEnab is used instead.
    ''' </summary>
    Public Overridable Sub SettaCodart()
        'toglie possibilita scelta articolo solo se e stato fatto preserv oppure
        'ci sono gia ricambi inseriti
        Dim bEnableCodart As Boolean
        Dim DsTmp As System.Data.DataSet = Nothing
        Try
            ' Gestione Abilitazione campi 
            bEnableCodart = True

            If dsGchi.Tables("NNCHIMAT").Rows.Count > 0 Then
                bEnableCodart = False
            End If

            If edOp_codart.Text = "" Then
                bEnableCodart = True
            End If

            If bEnableCodart = True Then
                GctlSetVisEnab(edOp_codart, False)
            Else
                edOp_codart.Enabled = False
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the ATTPREVC row whose ap_codattp matches row 0 of ATTIVIT and uses that table index
    ''' as the dcAttprevc position. This is correct only while dcAttprevc lists the table rows in
    ''' table order. If nothing matches, the position is left unchanged and True is still returned.
    ''' An empty ATTIVIT table throws on Rows(0) and returns False.
    ''' </summary>
    Public Overridable Function ImpostaAttprevcCorrente() As Boolean
        Dim i As Integer
        Try
            'posiziona su attprevc corrente
            For i = 0 To dsGchi.Tables("ATTPREVC").Rows.Count - 1
                If NTSCInt(dsGchi.Tables("ATTPREVC").Rows(i).Item("ap_codattp")) = NTSCInt(dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codattp")) Then
                    If Not dcAttprevc.Position = i Then dcAttprevc.Position = i
                    Exit For
                End If
            Next
            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub grVisAttprevc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grVisAttprevc.DoubleClick
        Try
            ' Tab index 1 is the page the selected planned activity is shown on.
            tsGchi.SelectedTabPageIndex = 1
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' With no planned activity selected (position -1) the form goes back to tab 0. Even so, the
    ''' rest of the method still runs on whatever dcAttivit holds.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita() As Boolean
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If dcAttprevc.Position = -1 Then
                tsGchi.SelectedTabPageIndex = 0
            Else
                ' Validation of invoiced values is skipped while the selected row is loaded. The
                ' Finally block clears this flag again even if loading throws.
                Me.bSaltaValidazioneFatturato = True
                Me.oCleGchi.AttivitApri(Me.dsGchi, Me.dsGchi.Tables("ATTPREVC").Rows(dcAttprevc.Position))
                AttivitdApriGriglia(False)
            End If

            dcAttivit.MoveLast()
            ' Calling the handler with Nothing event args marks it as a code-driven call. It saves
            ' the detail grid and reapplies field enabling for the loaded activity.
            Me.ckAp_flevas_CheckedChanged(Me.ckAp_flevas, Nothing)
            ' Cleared after loading so that values filled in by the load are not counted as user
            ' edits.
            Me.oCleGchi.bAttivitHasChanges = False
            AttprevcLabelRefresh()
            Return True

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.bSaltaValidazioneFatturato = False
        End Try
    End Function


    ''' <summary>
    ''' bInSalvataggioAttività stays True for the whole open and is reset in Finally, including on
    ''' the early Return False paths. When there are no planned activities, the method starts a new
    ''' record instead of loading one.
    ''' </summary>
    Public Overridable Function AttivitApri() As Boolean

        Try
            oCleGchi.bInSalvataggioAttività = True

            If dsGchi.Tables("ATTPREVC").Rows.Count = 0 Then
                'posizionato su nuovo record
                tlbRecordNuovo_ItemClick(Nothing, Nothing)
                Me.ckAp_flevas_CheckedChanged(Me.ckAp_flevas, Nothing)
            Else

                ' A selected row that is Nothing or still in Added state (never saved) cannot be
                ' opened. In both cases the method returns before binding. A position of -1 makes
                ' Rows throw, which is caught and also returns False.
                If dsGchi.Tables("ATTPREVC").Rows(dcAttprevc.Position) Is Nothing Then Return False
                If dsGchi.Tables("ATTPREVC").Rows(dcAttprevc.Position).RowState = DataRowState.Added Then Return False

                VisualizzaAttivita()
            End If

            ' Binds the top panel of page 2 to dcAttivit only after the activity has been loaded
            ' or created.
            NTSFormAddDataBinding(dcAttivit, pnTabPag2Top)
            Return True

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGchi.bInSalvataggioAttività = False
        End Try

    End Function


    ''' <summary>
    ''' The current activity must save successfully first. If AttivitSalva fails, no new activity is
    ''' created and False is returned. After creation, dcAttivit moves to its last row, the detail
    ''' table is cleared and reloaded for the new activity, and default values are applied.
    ''' </summary>
    Public Overridable Function AttivitNuovo() As Boolean
        Try
            oCleGchi.bInSalvataggioAttività = True

            'salva l'attivita corrente prima di crearne una nuova
            If Not oCleGchi.AttivitSalva(False) Then Return False

            oCleGchi.AttivitNuovo(Me.dsGchi)
            dcAttivit.MoveLast()

            AttprevcLabelRefresh()
            AttivitdApriGriglia(True)
            GctlApplicaDefaultValue(False)

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGchi.bInSalvataggioAttività = False
        End Try
    End Function

    ''' <summary>
    ''' The label shows the integer ap_codattp of the first dcAttivit item, so a code of 12 is shown
    ''' as "12". If dcAttivit is empty, the indexer throws and the scroll buttons are not refreshed.
    ''' </summary>
    Public Overridable Function AttprevcLabelRefresh() As Boolean
        Try

            'resfresh label descrizione servizio
            lbDescrAttprevc.Text = NTSCInt(CType(dcAttivit(0), DataRowView).Item("ap_codattp")).ToString

            SettaPulsantiScorrimentoAttprevc()

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
    ''' <summary>
    ''' The user is asked to confirm with No as the default answer. Only after the pre-delete checks
    ''' pass and the user confirms does oCleGchi delete the activity, after which the form returns
    ''' to the list tab.
    ''' </summary>
    Public Overridable Function AttivitCancella() As Boolean

        Try

            If Not AttprevcTestPreCancella() Then Return False

            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791952085312500, "Cancellare l'intera ATTIVITA?")) = DialogResult.No Then
                Return False
            End If

            oCleGchi.AttivitCancella()
            tsGchi.SelectedTabPageIndex = 0

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
    ''' <summary>
    ''' The position checked here is that of the ATTIVITD detail grid, not the planned-activity
    ''' list. Position -1 allows deletion without the oCleGchi check.
    ''' </summary>
    Public Overridable Function AttprevcTestPreCancella() As Boolean
        Try
            ' Verifica che il record sia cancellabile
            'x ora siamo permissivi se non abbiamo raggiunto la fine
            'e x ora non vogliamo cancellare previsione autostabilita

            If dcAttivitd.Position = -1 Then Return True   'si tratta di un nuovo record
            If dsGchi.Tables("ATTIVITD").Rows(dcAttivitd.Position) Is Nothing Then Return False

            If Not oCleGchi.AttivitTestPreCancella() Then Return False

            Return True

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Starts from the first row, so when no code matches oCleGchi.nDagestCodattp the grid stays on
    ''' row 0. Example: list codes 5, 8, 12 with target 8 gives position 1. A target of 9 leaves
    ''' position 0.
    ''' </summary>
    Public Overridable Function AttprevcPosiziona() As Boolean
        '****************************************************
        ' Posiziona la griglia delle attivita' (attprevc)
        ' sull'attivita' da gestire
        '****************************************************

        Try
            Dim i As Integer
            dcAttprevc.MoveFirst()

            For i = 0 To dcAttprevc.List.Count - 1
                If NTSCInt(CType(dcAttprevc(i), DataRowView).Item("ap_codattp")) = oCleGchi.nDagestCodattp Then
                    dcAttprevc.Position = i
                    Exit For
                End If
            Next i

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
    ''' <summary>
    ''' When bNew is True, ATTIVITD is cleared and the ATTIVIT checks are skipped, so row 0 of
    ''' ATTIVIT must already exist or the method throws and returns False. When bNew is False, an
    ''' empty ATTIVIT table or an activity code of 0 returns False without reloading.
    ''' </summary>
    Public Overridable Function AttivitdApriGriglia(ByVal bNew As Boolean) As Boolean
        '****************************************************
        ' Legge tutte le attivita svolte in griglia, i movimenti di contabilità
        '****************************************************

        Try
            If bNew Then
                dsGchi.Tables("ATTIVITD").Clear()
            Else
                If dsGchi.Tables("ATTIVIT").Rows.Count = 0 Then
                    Return False
                End If

                If NTSCInt(dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codattp")) = 0 Then
                    Return False
                End If

            End If
            oCleGchi.AttivitdApriGriglia(Me.dsGchi, NTSCInt(dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codattp")))

            If bNew Then
                ' For a new activity, the ap_codtchi column-change logic runs with the column's
                ' current value, so its dependent effects apply as if the value had just been
                ' entered.
                oCleGchi.AttivitBeforeColUpdate_ap_codtchi(dsGchi.Tables("ATTIVIT"), New DataColumnChangeEventArgs(dsGchi.Tables("ATTIVIT").Rows(0), dsGchi.Tables("ATTIVIT").Columns("ap_codtchi"), dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codtchi")))
            End If

            ' The grid is detached before the binding source is repointed and then reattached, so
            ' it rebuilds from the reloaded ATTIVITD table.
            grAttivitd.DataSource = Nothing
            dcAttivitd.DataSource = dsGchi.Tables("ATTIVITD")
            grAttivitd.DataSource = dcAttivitd

            dcAttivitd.MoveFirst()


            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function

    ''' <summary>
    ''' The grid row is committed only if AttivitdSalva succeeds. If it throws, e.Allow is left
    ''' unchanged.
    ''' </summary>
    Public Overridable Sub grvAttivitd_NTSBeforeRowUpdate(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvAttivitd.NTSBeforeRowUpdate

        Try
            If Not AttivitdSalva() Then e.Allow = False
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' When a value column is edited, the unit price is derived as value / quantity, rounded to
    ''' TrovaNdec(0) decimals. The value is then recomputed as quantity × rounded price so the two
    ''' stay consistent. Example with 2 decimals: quantity 3 and value 10 give price 3.33 and value
    ''' 9.99. A zero quantity sets the price to 0 and keeps the typed value. The same rule is
    ''' repeated for four column pairs.
    ''' </summary>
    Public Overridable Sub grvAttivitd_NTSCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvAttivitd.NTSCellValueChanged
        Try
            Dim r As System.Data.DataRow = grvAttivitd.NTSGetCurrentDataRow

            If e.Column.Name = apd_valore.Name Then
                If NTSCDec(r.Item("apd_quant")) = 0 Then
                    r.Item("apd_prezzo") = 0
                Else
                    r.Item("apd_prezzo") = ArrDbl(NTSCDec(r.Item("apd_valore")) / NTSCDec(r.Item("apd_quant")), oMenu.TrovaNdec(0))
                    r.Item("apd_valore") = ArrDbl(NTSCDec(r.Item("apd_quant")) * NTSCDec(r.Item("apd_prezzo")), oMenu.TrovaNdec(0))
                End If
            End If
            If e.Column.Name = apd_valorefa.Name Then
                If NTSCDec(r.Item("apd_quantfa")) = 0 Then
                    r.Item("apd_prezzofa") = 0
                Else
                    r.Item("apd_prezzofa") = ArrDbl(NTSCDec(r.Item("apd_valorefa")) / NTSCDec(r.Item("apd_quantfa")), oMenu.TrovaNdec(0))
                    r.Item("apd_valorefa") = ArrDbl(NTSCDec(r.Item("apd_quantfa")) * NTSCDec(r.Item("apd_prezzofa")), oMenu.TrovaNdec(0))
                End If
            End If
            If e.Column.Name = acd_valore.Name Then
                If NTSCDec(r.Item("acd_quant")) = 0 Then
                    r.Item("acd_prezzo") = 0
                Else
                    r.Item("acd_prezzo") = ArrDbl(NTSCDec(r.Item("acd_valore")) / NTSCDec(r.Item("acd_quant")), oMenu.TrovaNdec(0))
                    r.Item("acd_valore") = ArrDbl(NTSCDec(r.Item("acd_quant")) * NTSCDec(r.Item("acd_prezzo")), oMenu.TrovaNdec(0))
                End If
            End If
            If e.Column.Name = acd_valorefa.Name Then
                If NTSCDec(r.Item("acd_quantfa")) = 0 Then
                    r.Item("acd_prezzofa") = 0
                Else
                    r.Item("acd_prezzofa") = ArrDbl(NTSCDec(r.Item("acd_valorefa")) / NTSCDec(r.Item("acd_quantfa")), oMenu.TrovaNdec(0))
                    r.Item("acd_valorefa") = ArrDbl(NTSCDec(r.Item("acd_quantfa")) * NTSCDec(r.Item("acd_prezzofa")), oMenu.TrovaNdec(0))
                End If
            End If
            r = Nothing

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub
    ''' <summary>
    ''' Runs ValidaLastControl and the GctlControllaOutNotEqual check before oCleGchi saves. Either
    ''' failing check returns False, which the grid handler turns into a refused row update.
    ''' </summary>
    Public Overridable Function AttivitdSalva() As Boolean
        Try

            ValidaLastControl()

            If Not GctlControllaOutNotEqual() Then Return False

            If Not oCleGchi.AttivitdSalva(False) Then Return False

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Edits the planned-activity note in a modal FRMDBMSGB dialog. The text is written back
    ''' through NTSTextDB only when the dialog reports bOk. The dialog is disposed in Finally
    ''' whether or not it was confirmed.
    ''' </summary>
    Public Overridable Sub cmdAp_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAp_Note.Click

        Dim fz As FRMDBMSGB
        Dim evnt As New CLE__CLDP
        fz = Nothing

        Try
            fz = NTSNewFormModal("FRMDBMSGB")
            fz.Init(oMenu, evnt, DittaCorrente, Nothing)

            fz.edMess.Text = edAp_note.Text

            fz.Text = "Note attività da svolgere"
            fz.ShowDialog()

            If fz.bOk Then edAp_note.NTSTextDB = fz.edMess.Text

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not fz Is Nothing Then fz.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same as the other zoom button, with focus on edAp_opinc.
    ''' </summary>
    Public Overridable Sub cmdZoomApopinc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomApopinc.Click
        Try
            edAp_opinc.Focus()
            tlbRecordZoomOperatore_ItemClick(tlbRecordZoomOperatore, Nothing)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' e is Nothing when the handler is called from code, as VisualizzaAttivita and AttivitApri do.
    ''' Both kinds of call take the same path.
    ''' </summary>
    Public Overridable Sub ckAp_flevas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAp_flevas.CheckedChanged
        Try
            If e Is Nothing Then
                'chiamata manuale
            Else
                'chiamta click
            End If


            ' Saves pending detail rows before changing field states. The result is ignored, so
            ' the enabling below runs even if the save fails.
            AttivitdSalva()

            ' A checked box routes the executed-activity fields and the accounting grid columns
            ' through GctlSetVisEnab. Unchecked, their Enabled property is set directly.
            If ckAp_flevas.Checked Then
                GctlSetVisEnab(edAc_dataesec, False)
                GctlSetVisEnab(edXx_oraesec, False)
                GctlSetVisEnab(edAc_note, False)
                GctlSetVisEnab(cmdAc_Note, False)
                GctlSetVisEnab(edAc_opinc, False)
                GctlSetVisEnab(cmdAcSupp, False)

                ' Griglia movimenti contabili svolti
                GctlSetVisEnab(acd_tipoadde, False)
                GctlSetVisEnab(xxx_quant, False)
                GctlSetVisEnab(acd_prezzo, False)
                GctlSetVisEnab(acd_valore, False)
                GctlSetVisEnab(xxx_quantfa, False)
                GctlSetVisEnab(acd_prezzofa, False)
                GctlSetVisEnab(acd_valorefa, False)

            Else
                edAc_dataesec.Enabled = False
                edXx_oraesec.Enabled = False
                edAc_note.Enabled = False
                cmdAc_Note.Enabled = False
                edAc_opinc.Enabled = False
                cmdAcSupp.Enabled = False

                ' Griglia movimenti contabili svolti
                acd_tipoadde.Enabled = False
                xxx_quant.Enabled = False
                acd_prezzo.Enabled = False
                acd_valore.Enabled = False
                xxx_quantfa.Enabled = False
                acd_prezzofa.Enabled = False
                acd_valorefa.Enabled = False
            End If


        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same dialog flow as cmdAp_Note_Click, but for the executed-activity note in edAc_note.
    ''' </summary>
    Public Overridable Sub cmdAc_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAc_Note.Click

        Dim fz As FRMDBMSGB
        Dim evnt As New CLE__CLDP
        fz = Nothing

        Try
            fz = NTSNewFormModal("FRMDBMSGB")
            fz.Init(oMenu, evnt, DittaCorrente, Nothing)

            fz.edMess.Text = edAc_note.Text

            fz.Text = "Note attività eseguita"
            fz.ShowDialog()

            If fz.bOk Then edAc_note.NTSTextDB = fz.edMess.Text

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not fz Is Nothing Then fz.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Spare parts need a current planned activity in grvVisAttprevc. Without one, the form returns
    ''' to tab 0, shows an error and returns False.
    ''' </summary>
    Public Overridable Function RicambiApri() As Boolean

        Try
            If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing Then
                'non è possibile inserire ricambi da impiegare x l'attività
                'se non è stata definita almeno 1 attività da svolgere (attprevc)
                tsGchi.SelectedTabPageIndex = 0
                oApp.MsgBoxErr(oApp.Tr(Me, 129642031247128907, "Prima di indicare dei ricambi occorre creare almeno una attività da svolgere."))
                Return False
            End If

            'resfresh griglia
            grNnricambi.DataSource = Nothing
            dcNnricambi.DataSource = dsGchi.Tables("RICAMBI")
            grNnricambi.DataSource = dcNnricambi

            ' ResetBindings(False) makes the grid reread values from RICAMBI without rebuilding
            ' its column schema.
            dcNnricambi.ResetBindings(False)

            dcNnricambi.MoveFirst()

            'attiviamo stato 1 (menubar, toolbar)
            SetStato1()

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    Public Overridable Function RicambiSalva() As Boolean
        Try

            ValidaLastControl()

            If Not GctlControllaOutNotEqual() Then Return False

            If Not oCleGchi.RicambiSalva(False) Then Return False

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Same save-or-refuse rule as the ATTIVITD grid, using RicambiSalva.
    ''' </summary>
    Public Overridable Sub grvNnricambi_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvNnricambi.NTSBeforeRowUpdate
        Try
            If Not RicambiSalva() Then e.Allow = False
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' On a new row (no spare-part code and no data row yet), the view scrolls fully left and
    ''' focuses ri_codart so entry starts from the article column. Availability and unit-column
    ''' enabling are refreshed on every focus change.
    ''' </summary>
    Public Overridable Sub grvNnricambi_NTSFocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvNnricambi.NTSFocusedRowChanged

        Try

            If NTSCStr(grvNnricambi.GetFocusedRowCellValue(ri_codrica)) = "" And grvNnricambi.NTSGetCurrentDataRow Is Nothing Then
                grvNnricambi.LeftCoord = 0
                grvNnricambi.FocusedColumn = ri_codart
            End If

            LeggiDisponibilitaArticolo()

            AbilitaColonnaUnMis()

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

#End Region


End Class
