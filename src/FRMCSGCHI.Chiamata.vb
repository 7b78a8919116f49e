' Drives the service-call form: loading an existing call, preparing a new one, saving, and
' reacting to field changes. Apri and Nuovo fill dsGchi through oCleGchi.ApriChiamata, rebind the
' connectors and grids, and mark the data as unchanged. They then store the as-loaded values in
' oCleGchi and run the warranty, expiry and state checks. Salva saves the current activity, asks
' for confirmation and, before oCleGchi.SalvaChiamata, lets ProponiAttPrev create a first
' activity. Field handlers re-run the open-call and serial lookups, and a timer makes the caption
' blink while the call is expired. Errors are passed to GestError.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP


Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

    ''' <summary>
    ''' After the article code changes, this first checks for open calls. When both the article and
    ''' the first serial are filled, it asks RitornaNNMATRICSDaMatricola (first argument 1) for a
    ''' match and copies rl_matrprod of the first row into edMatrprod. edMatrprod is overwritten on
    ''' every successful lookup, even if it already held a value. A blank field or a False lookup
    ''' leaves it as it was.
    ''' </summary>
    Public Overridable Sub edOp_codart_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_codart.ValidatedAndChanged
        Dim dtCercaMatr As New DataTable
        Dim strErr As String
        Try

            ' -------------------------------------------------------------------------------------
            '     IDENTIFICO LE EVENTUALI CHIAMATE APERTE RELATIVE ALLA MATRICOLA DEL PRODOTTO
            '    (sia quelle per l'articolo appena digitato, sia quelle per un eventuale lead)
            ' -------------------------------------------------------------------------------------
            CheckEsistenzaChiamataAperta()

            ' -------------------------------------------------------------
            '     SE LA MATRICOLA PRODOTTO E' VUOTA TENTO DI RECUPERARLA
            ' -------------------------------------------------------------
            If Not (edOp_codart.Text.Trim = "") And Not (edOp_matric1.Text.Trim = "") Then
                If oCleGchi.RitornaNNMATRICSDaMatricola(1, edOp_matric1.Text, edOp_codart.Text, dtCercaMatr) Then
                    edMatrprod.Text = NTSCStr(dtCercaMatr.Rows(0).Item("rl_matrprod"))
                End If
            End If


        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The lookup table is cleared and disposed in Finally, so it is released on success,
            ' on a False lookup and on an exception alike.
            dtCercaMatr.Clear()
            dtCercaMatr.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' A changed lead code only re-runs the open-call check; unlike the article handler, it does
    ''' not touch the product serial.
    ''' </summary>
    Public Overridable Sub edOp_codlead_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_codlead.ValidatedAndChanged
        Dim strErr As String
        Try

            ' -------------------------------------------------------------------------------------
            '     IDENTIFICO LE EVENTUALI CHIAMATE APERTE RELATIVE ALLA MATRICOLA DEL PRODOTTO
            '    (sia quelle per l'articolo appena digitato, sia quelle per un eventuale lead)
            ' -------------------------------------------------------------------------------------
            CheckEsistenzaChiamataAperta()

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub edOp_codtchi_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_codtchi.ValidatedAndChanged
        Dim strErr As String
        Try

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Captures the priority at the moment the combo gets focus, so strPriorPrev holds the value
    ''' from before the user edits it. If SelectedValue is Nothing, ToString throws and the error
    ''' goes to GestError.
    ''' </summary>
    Public Overridable Sub cbOp_prior_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOp_prior.Enter
        Dim strErr As String
        Try
            ' salvo la priorita attuale per ripristinarla se venisse aperta e abbandonata l'attività
            oCleGchi.strPriorPrev = cbOp_prior.SelectedValue.ToString()

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    ''' <summary>
    ''' Colours the priority combo by value: 0.5 green, 1 orange, 2 red. Any other value, such as 0
    ''' or 1.5, keeps whatever ForeColor was set before, so the colour can lag behind the selection.
    ''' </summary>
    Public Overridable Sub cbOp_prior_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOp_prior.SelectedValueChanged
        Dim strErr As String
        Dim dVal As Decimal
        Try
            dVal = NTSCDec(cbOp_prior.SelectedValue)

            If dVal = NTSCDec(0.5) Then
                cbOp_prior.ForeColor = Color.Green
            ElseIf dVal = 1 Then
                cbOp_prior.ForeColor = Color.Orange
            ElseIf dVal = 2 Then
                cbOp_prior.ForeColor = Color.Red
            End If

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' While the call is expired, each tick flips the ID label: if it shows strCaption it switches
    ''' to the red translated "SCADUTA" text, otherwise back to strCaption in black, so consecutive
    ''' ticks alternate. When bScaduto is False the caption stays steady in black. New calls ("N")
    ''' are left alone.
    ''' </summary>
    Public Overridable Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If oCleGchi.strEditMode = "N" Then
                ' In NUOVO la gestione della scadenza non ha senso perchè l'ora di controllo
                ' viene ricaricata automaticamente in fase di apertura/salvataggio o nuovo
                Exit Sub
            End If

            ' Verifico la scadenza della chiamata
            If oCleGchi.bScaduto Then
                ' (gia scaduta)->(se la caption = strCaption) ripristino la scadenza altrimenti ripristino la caption
                If lbOp_codchia.Text = strCaption Then
                    ' ripristino la scadenza
                    lbOp_codchia.Text = oApp.Tr(Me, _
                                                129972067005715575, _
                                                "   SCADUTA")
                    lbOp_codchia.ForeColor = Color.Red
                Else
                    lbOp_codchia.Text = strCaption
                    lbOp_codchia.ForeColor = Color.Black
                End If
            Else
                ' (non scaduta)-> ripristino scadenza ...
                lbOp_codchia.Text = strCaption
                lbOp_codchia.ForeColor = Color.Black
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when oCleGchi.CheckOfferteAperte succeeds for the lead (NTSCInt of
    ''' edOp_codlead) and fills dtDati with at least one row. A failed call or an empty table
    ''' returns False. The button is disabled first on every path. An exception is logged and the
    ''' function falls through with its default False. The outer Finally clears dtDati after every
    ''' return.
    ''' </summary>
    Public Overridable Function CheckOfferteAperte() As Boolean
        Dim dtDati As New DataTable
        Try
            Dim strErr As String
            Try
                cmdOfferteAperte.Enabled = False

                If Not oCleGchi.CheckOfferteAperte(NTSCInt(edOp_codlead.Text), dtDati) Then
                    Return False
                End If

                If dtDati.Rows.Count = 0 Then
                    Return False
                Else
                    GctlSetVisEnab(cmdOfferteAperte, False)
                    Return True
                End If
            Catch Err As Exception
                strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try
        Finally
            dtDati.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Opens the child program BSCSGSER with the menu argument "OFFERTEAPERTE;" followed by the raw
    ''' lead text; for example, lead 42 gives "OFFERTEAPERTE;42".
    ''' </summary>
    Public Overridable Sub cmdOfferteAperte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOfferteAperte.Click
        Dim ArgMenu As String = ""
        Dim strErr As String
        Try
            ArgMenu = "OFFERTEAPERTE;" & edOp_codlead.Text

            oMenu.RunChild("BSCSGSER", _
                            "CLSCSGSER", _
                            "", _
                            DittaCorrente, _
                            "", _
                            "Gestione Customer service", _
                            Nothing, _
                            ArgMenu, _
                            True, _
                            True)

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function Apri(ByVal strEditMode As String) As Boolean
        Dim strErr As String
        Try
            ValidaLastControl()

            ' When the ID box is empty or zero and the filter panel is showing, the ID is taken
            ' from the current filter-grid row, so a call can be opened from the filter list
            ' without typing its ID.
            If NTSCInt(edOp_codchia.Text) = 0 And fmFilt.Visible Then
                If Not grvFilt.NTSGetCurrentDataRow Is Nothing Then
                    edOp_codchia.Text = NTSCInt(grvFilt.NTSGetCurrentDataRow("op_codchia")).ToString
                End If
            End If


            ' In edit mode "M" a zero ID is rejected before anything is loaded: the edit mode is
            ' reset and False is returned. In other modes a zero ID still goes on to ApriChiamata.
            If (oCleGchi.strEditMode = "M") And (NTSCInt(edOp_codchia.Text) = 0) Then
                oApp.MsgBoxErr(oApp.Tr(Me, _
                                       127791222115312500, _
                                       "Attenzione!" & ChrW(13) & ChrW(10) & _
                                       "Indicare un ID Chiamata valido."))

                ResetEditMode()

                Return False
            Else
                ' The wait cursor set here is put back to default in Finally on every exit path.
                Me.Cursor = Cursors.WaitCursor

                NTSFormClearDataBinding(Me)

                ' ------------
                ' RECUERO DATI
                ' ------------
                If Not oCleGchi.ApriChiamata(NTSCInt(edOp_codchia.Text), dsGchi) Then
                    ' A failed load resets the edit mode and returns False, after the bindings
                    ' have already been cleared just above.
                    ResetEditMode()
                    Return False
                End If
                ' A successful load that yields no NNCHIAM row in mode "M" means the ID does not
                ' exist, so it is reported and handled like a failed load.
                If (oCleGchi.strEditMode = "M") And (dsGchi.Tables("NNCHIAM").Rows.Count = 0) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, _
                                           127791222115468750, _
                                           "Attenzione!" & ChrW(13) & ChrW(10) & _
                                           "Non è stata trovata nessuna Chiamata con le caratteristiche richieste."))

                    ResetEditMode()
                    Return False
                End If

                ' -------------------
                ' ASSEGNAZIONE DATI
                ' -------------------


                dcGchi.DataSource = dsGchi.Tables("NNCHIAM")
                ' These grids are detached before the connectors get the new tables and
                ' Bindcontrols runs. grVisAttprevc and grNnricambi are reattached afterwards, so
                ' they bind only once the connectors point at the freshly loaded tables.
                grVisAttprevc.DataSource = Nothing
                dcAttprevc.DataSource = dsGchi.Tables("ATTPREVC")
                dcAttivit.DataSource = dsGchi.Tables("ATTIVIT")
                grAttivitd.DataSource = Nothing
                dcAttivitd.DataSource = dsGchi.Tables("ATTIVITD")
                grNnricambi.DataSource = Nothing
                dcNnricambi.DataSource = dsGchi.Tables("RICAMBI")

                Bindcontrols()

                grVisAttprevc.DataSource = dcAttprevc
                grNnricambi.DataSource = dcNnricambi

                ' AcceptChanges marks every loaded row as unchanged, so only edits made after
                ' opening count as pending changes at save time.
                dsGchi.AcceptChanges()

                ' salvo il numero contatore della chiamata appena aperta per
                ' ripristinarlo nel caso in cui non venga salvata ma solo aperta
                oCleGchi.lNumcontrPrev = NTSCInt(edOp_numcontr.Text)


                ' salvo le priorita delle attività appena aperte per cui devo ripristinare
                ' il valore originale non salvato 
                ' solo nel casoin cui non venga salvata ma solo aperta
                If cbOp_prior.SelectedValue <> Nothing Then oCleGchi.strPriorPrev = cbOp_prior.SelectedValue.ToString()

                ' salvo la data dell'attività appena aperta per cui devo ripristinare
                ' il valore originale non salvato
                ' solo nel casoin cui non venga salvata ma solo aperta
                oCleGchi.strDatchiaPrev = edOp_datchia.Text
                ' The time is kept as a Decimal through NTSCDec, while the date is kept as the raw
                ' text of edOp_datchia.
                oCleGchi.dOrachiaPrev = NTSCDec(edXx_orachia.Text)


                ' --------------------------------------
                ' VERIFICA VALIDITA GARANZIA CHIAMATAMA
                ' --------------------------------------
                ArticoloInGaranzia()
                ChiamataScaduta()
                SetStato1()

                ' SettaMatrProd and CheckOfferteAperte run last on the loaded data. The Boolean
                ' from CheckOfferteAperte is ignored here, so a lead with no open offers simply
                ' leaves the button disabled.
                SettaMatrProd()
                CheckOfferteAperte()

                Return True

            End If

        Catch Err As Exception
            ' Any exception resets the edit mode, is logged through GestError and returns False.
            ResetEditMode()
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function


    ''' <summary>
    ''' Prepares a blank call: ApriChiamata with ID -1 fills dsGchi, which is then bound and its
    ''' values stored the same way as in Apri. There is no ID or existence check, SettaMatrProd and
    ''' CheckOfferteAperte are not run, and defaults are applied at the end.
    ''' </summary>
    Public Overridable Function Nuovo(ByVal strEditMode As String) As Boolean
        Dim strErr As String
        Try
            ValidaLastControl()


            Me.Cursor = Cursors.WaitCursor


            NTSFormClearDataBinding(Me)

            ' ------------
            ' RECUERO DATI
            ' ------------
            If Not oCleGchi.ApriChiamata(-1, dsGchi) Then
                ResetEditMode()
                Return False
            End If

            ' -------------------
            ' ASSEGNAZIONE DATI
            ' -------------------
            dcGchi.DataSource = dsGchi.Tables("NNCHIAM")
            grVisAttprevc.DataSource = Nothing
            dcAttprevc.DataSource = dsGchi.Tables("ATTPREVC")
            dcAttivit.DataSource = dsGchi.Tables("ATTIVIT")
            grAttivitd.DataSource = Nothing
            dcAttivitd.DataSource = dsGchi.Tables("ATTIVITD")
            grNnricambi.DataSource = Nothing
            dcNnricambi.DataSource = dsGchi.Tables("RICAMBI")

            Bindcontrols()

            grVisAttprevc.DataSource = dcAttprevc
            grNnricambi.DataSource = dcNnricambi

            dsGchi.AcceptChanges()


            ' salvo il numero contatore della chiamata appena aperta per
            ' ripristinarlo nel caso in cui non venga salvata ma solo aperta
            oCleGchi.lNumcontrPrev = NTSCInt(edOp_numcontr.Text)


            ' salvo le priorita delle attività appena aperte per cui devo ripristinare
            ' il valore originale non salvato 
            ' solo nel casoin cui non venga salvata ma solo aperta
            oCleGchi.strPriorPrev = cbOp_prior.SelectedValue.ToString()

            ' salvo la data dell'attività appena aperta per cui devo ripristinare
            ' il valore originale non salvato
            ' solo nel casoin cui non venga salvata ma solo aperta
            oCleGchi.strDatchiaPrev = edOp_datchia.Text
            oCleGchi.dOrachiaPrev = NTSCDec(edXx_orachia.Text)

            ' --------------------------------------
            ' VERIFICA VALIDITA GARANZIA CHIAMATAMA
            ' --------------------------------------
            ArticoloInGaranzia()
            ChiamataScaduta()
            SetStato1()


            ' When the new call starts from a serial (bPartiDaMatricola), nFocusInNuovaChiamata
            ' picks the first field: 0 the lead, 1 the serial, 2 the product serial. Any other
            ' value falls back to the lead field.
            If oCleGchi.bPartiDaMatricola Then
                Select Case oCleGchi.nFocusInNuovaChiamata

                    Case 0
                        edOp_codlead.Focus()
                    Case 1
                        edOp_matric1.Focus()
                    Case 2
                        edMatrprod.Focus()
                    Case Else
                        edOp_codlead.Focus()

                End Select

            End If

            ' Defaults are applied after binding, so they land in the newly bound controls. The
            ' values stored in oCleGchi above were taken before the defaults were applied.
            GctlApplicaDefaultValue(False)

            Return True

        Catch Err As Exception
            ResetEditMode()
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return False

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function

    ''' <summary>
    ''' Order: commit the last control, run GctlControllaOutNotEqual, save the current activity with
    ''' AttivitSalva(False), then ask for confirmation of the full save. If any of the first steps
    ''' fails, False is returned without prompting.
    ''' </summary>
    Public Overridable Function Salva(ByVal bSilent As Boolean) As Boolean
        Dim intRet As DialogResult
        Dim strErr As String
        Try
            ValidaLastControl()

            If Not GctlControllaOutNotEqual() Then Return False


            ' dati di chiamata validi
            If Not oCleGchi.AttivitSalva(False) Then
                Return False
            End If

            ' On the second tab (index 1) the current Attprevc row is set through
            ' ImpostaAttprevcCorrente before the full save.
            If tsGchi.SelectedTabPageIndex = 1 Then
                ImpostaAttprevcCorrente()
            End If


            ' Silent mode skips the dialog and behaves as if Yes had been answered.
            If bSilent Then
                intRet = System.Windows.Forms.DialogResult.Yes
            Else
                intRet = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, _
                                                             129482783453421086, _
                                                             "Confermi il salvataggio TOTALE della chiamata?"))
            End If

            ' No keeps the activity saved above but skips the full save and returns False. On Yes,
            ' ProponiAttPrev may first create an opening activity. Only when it and SalvaChiamata
            ' both succeed does the mode switch to "M", so later saves treat the call as existing.
            If intRet = System.Windows.Forms.DialogResult.No Then
                ' SALVATAGGIO DELLA SOLA ATTIVITA NON CONCLUSA
                Return False
            ElseIf intRet = System.Windows.Forms.DialogResult.Yes Then
                ' SALVA TUTTO (Attività, Chia, Attprevc, Attprevd)

                If Not ProponiAttPrev(bSilent) Then Return False

                If Not oCleGchi.SalvaChiamata(dsGchi) Then Return False


                oCleGchi.strEditMode = "M"

            End If


            Return True

        Catch Err As Exception
            ' An exception is logged and the function falls through with its default False.
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function


    ''' <summary>
    ''' Before the first full save of an open call (not silent, status "A", no ATTPREVC and no
    ''' ATTCONSC rows), this creates and saves a first activity. Returns True when no activity is
    ''' needed or it saves successfully. Returns False on a missing lead or call type, a cancelled
    ''' dialog, a failed AttivitSalva, or an exception.
    ''' </summary>
    Public Overridable Function ProponiAttPrev(ByVal bSilent As Boolean) As Boolean
        Dim dtTemp As New DataTable
        Dim oFrmDaap As FRMCSDAAP
        Dim nDaapCodtaco As Integer = 0
        Dim oCleDaap As CLE__CLDP
        Dim strDaapOggetto As String = ""
        Dim strErr As String

        oCleDaap = New CLE__CLDP
        oFrmDaap = Nothing

        Try
            ' VB And does not short-circuit, so every operand is evaluated even when bSilent is
            ' True, including both Rows.Count reads on dsGchi.
            If Not bSilent _
                And cbOp_status.SelectedValue = "A" _
                And dsGchi.Tables("ATTPREVC").Rows.Count = 0 _
                And dsGchi.Tables("ATTCONSC").Rows.Count = 0 Then

                '-----------------------------------------------------------------------
                ' se manca codice lead non lo propongo neanche
                '-----------------------------------------------------------------------
                If NTSCInt(edOp_codlead.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, _
                                           130017657613226934, _
                                           "Lead obbligatorio"))

                    Return False
                End If

                '-----------------------------------------------------------------------
                ' se manca tipo chiamata non lo propongo neanche
                '-----------------------------------------------------------------------
                If NTSCInt(edOp_codtchi.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, _
                                           130017632774037082, _
                                           "Tipo chiamata obbligatoria"))
                    Return False
                End If

                '-----------------------------------------------------------------------
                '   VERIFICO SE ESISTE UN DEFAULT DI TIPO DI ATTIVITà PER IL TIPO 
                '        AZIONE SELEZIONATO SULLA TABELLA TIPI CHIAMATE
                '          TB_APCODTACO (tabella tipi attività)
                '              SE SI:  VALORIZZO, NEL DATASET DELL'ATTIVITA, 
                '                      PER DEFATT (default per attività)        
                '-----------------------------------------------------------------------

                If oMenu.ValCodiceDb(edOp_codtchi.Text, _
                                DittaCorrente, _
                                "TABTCHI", _
                                "N", _
                                "", _
                                dtTemp, _
                                "", _
                                "", _
                                "") Then

                    ' The TABTCHI row for the call type supplies the default activity type
                    ' (tb_apcodtaco) and subject (tb_apoggetto). A blank subject leaves
                    ' strDaapOggetto empty.
                    nDaapCodtaco = NTSCInt(dtTemp.Rows(0).Item("tb_apcodtaco"))

                    If NTSCStr(dtTemp.Rows(0).Item("tb_apoggetto")).Trim() <> "" Then
                        strDaapOggetto = NTSCStr(dtTemp.Rows(0).Item("tb_apoggetto")).Trim()
                    End If

                End If
                dtTemp.Clear()
                dtTemp.Dispose()
                ' ---------------------------------------------------------------------

                ' -----------------------------------------------------------
                ' se non ho trovato niente, propongo indietro per 
                ' aggiornare i codici mancanti in anagrafica
                ' -----------------------------------------------------------
                If nDaapCodtaco = 0 Or strDaapOggetto = "" Then

                    ' When either default is missing, oCleGchi receives whatever was found, and
                    ' the subject falls back to the call's own edOp_oggetto. Example: tb_apcodtaco
                    ' 5 with a blank tb_apoggetto and "Repair" typed as the call subject gives
                    ' nDaapCodtaco 5 and strDaapOggetto "Repair".
                    If nDaapCodtaco <> 0 Then
                        oCleGchi.nDaapCodtaco = nDaapCodtaco
                    Else
                        oCleGchi.nDaapCodtaco = 0
                    End If

                    If strDaapOggetto.Trim() <> "" Then
                        oCleGchi.strDaapOggetto = strDaapOggetto
                    Else
                        oCleGchi.strDaapOggetto = edOp_oggetto.Text
                    End If

                    ' The dialog is skipped only when a type was found, the call's subject is not
                    ' blank, and the HideBncsdaap option read through GetSettingBus is true.
                    ' Otherwise FRMCSDAAP opens modally with oCleGchi as its entity, and
                    ' bDaapAnnullato set afterwards aborts the save.
                    If nDaapCodtaco <> 0 _
                        And edOp_oggetto.Text.Trim <> "" _
                        And oMenu.GetSettingBus("BSCSGCHI", _
                                                "OPZIONI", _
                                                ".", _
                                                "HideBncsdaap", _
                                                "0", _
                                                " ", _
                                                "0") Then


                    Else
                        ' ---------------------------------------------------------------------
                        oFrmDaap = NTSNewFormModal("FRMCSDAAP")
                        oFrmDaap.Init(oMenu, oCleDaap, DittaCorrente, Nothing)
                        oFrmDaap.InitEntity(oCleGchi)
                        oFrmDaap.ShowDialog()

                        If oCleGchi.bDaapAnnullato Then
                            Return False
                        End If

                    End If

                Else
                    'mi ero dimenticato di valorizzare cleattictl con attività proposta
                    oCleGchi.nDaapCodtaco = nDaapCodtaco
                    ' When TABTCHI supplies both the type and the subject, they go straight into
                    ' oCleGchi with no dialog.
                    oCleGchi.strDaapOggetto = strDaapOggetto
                End If

                ' After AttivitNuovo, the type held in oCleGchi is copied into edAp_codtaco before
                ' AttivitSalva. This has to happen here, because the Finally below resets
                ' nDaapCodtaco to 0.
                AttivitNuovo()

                ' The activity type found in TABTCHI or chosen in FRMCSDAAP.
                edAp_codtaco.Text = oCleGchi.nDaapCodtaco.ToString

                ' Non essendoci una gestione "conclusioni attività" qui la facciamo partire in ogni caso
                If Not oCleGchi.AttivitSalva(False) Then Return False

            End If

            Return True

        Catch Err As Exception
            strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' Whatever the outcome, Finally clears the lookup table, disposes the dialog if one
            ' was created, and blanks nDaapCodtaco and strDaapOggetto, so proposed values never
            ' carry into a later call of this function.
            dtTemp.Clear()
            dtTemp.Dispose()
            ' ---------------------------------------------------------------------
            If Not oFrmDaap Is Nothing Then oFrmDaap.Dispose()
            oFrmDaap = Nothing
            oCleGchi.nDaapCodtaco = 0
            oCleGchi.strDaapOggetto = ""
        End Try

    End Function


    ''' <summary>
    ''' Shows the warranty indicator only for an existing call that has both an article and a
    ''' serial. The text stays "NO GAR" unless the call date falls within the release date plus the
    ''' article's warranty months.
    ''' </summary>
    Public Overridable Sub ArticoloInGaranzia()
        Dim dtCodArt As New DataTable

        Try
            Dim strErr As String
            Try
                ' --------------------------------------
                If oCleGchi.strEditMode = "N" Then
                    ' LO IGNORO E ME NE ESCO SUBITO
                    Exit Sub
                End If
                ' --------------------------------------

                ckGaranzia.Visible = False
                ' Both indicators start hidden, so they stay hidden when the article or the serial
                ' is blank.
                lbGaranzia.Visible = False

                If edOp_codart.Text.Trim = "" Or _
                    edOp_matric1.Text.Trim = "" Then

                    ' LO IGNORO E ME NE ESCO SUBITO
                    Exit Sub
                End If

                ' From here the indicators are visible with "NO GAR" as the default. Each later
                ' early exit (no release date, or the article not found) leaves that text in
                ' place.
                GctlSetVisEnab(ckGaranzia, True)
                GctlSetVisEnab(lbGaranzia, True)

                lbGaranzia.Text = oApp.Tr(Me, _
                                          129972067005715576, _
                                          "NO GAR")


                ' strDataTmp is blanked before RitornaDataRilascio, so an empty value afterwards
                ' means no release date was found rather than a value left over from an earlier
                ' check.
                oCleGchi.strDataTmp = ""
                oCleGchi.RitornaDataRilascio(edOp_codart.Text, edOp_matric1.Text)

                ' non riesco a trovare la data di rilascio della matricola per l'articolo
                If oCleGchi.strDataTmp = "" Then

                    ' LO IGNORO E ME NE ESCO SUBITO
                    Exit Sub

                End If

                ' -----------------------------------------------------------------------
                If Not oMenu.ValCodiceDb(edOp_codart.Text, _
                                                        DittaCorrente, _
                                                        "ARTICO", _
                                                        "S", _
                                                        "", _
                                                        dtCodArt, _
                                                        "", _
                                                        "", _
                                                        "") Then

                    Exit Sub
                End If

                ' -----------------------------------------------------------------------
                oCleGchi.strDataTmp = NTSCDate(oCleGchi.strDataTmp).Date.AddMonths(NTSCInt(dtCodArt.Rows(0).Item("ar_garven"))).ToString

                ' The warranty end is the release date plus ar_garven months from ARTICO, and the
                ' test is <=. Example: release date D with ar_garven 24 gives D plus 24 months,
                ' and a call dated exactly that day still shows "IN GAR". With ar_garven 0, only
                ' calls up to the release date qualify.
                If NTSCDate(edOp_datchia.Text) <= NTSCDate(oCleGchi.strDataTmp) Then
                    lbGaranzia.Text = "IN GAR"
                End If

            Catch Err As Exception
                strErr = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            ' dtCodArt is released in the outer Finally, including on the early Exit Sub paths.
            dtCodArt.Clear()
            dtCodArt.Dispose()
        End Try
    End Sub


End Class
