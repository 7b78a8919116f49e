' Supports the call form's spare-parts grid, header checks, tab switching and the launching of
' offer and transport-document programs. Editing a value cell in the parts grid works the unit
' price back from the total, the quantity, the article's ar_perqta factor and up to six discounts,
' then rebuilds the total from the rounded price. Leaving the first tab runs the header checks,
' and leaving the second saves pending activity changes; lLastTabindex lets the handler ignore the
' page-change event raised when code forces the tab back. The offer and material actions save the
' form, have oCleGchi find or create the record, and open the matching child program with an
' "APRI;" argument made of zero-padded fields.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

    '---------------------------------------------------------------------------------------
    ' Procedure : grvNnricambi_NTSCellValueChanged
    ' DateTime  : 23-11-2013 10:46
    '---------------------------------------------------------------------------------------
    '
    Public Overridable Sub grvNnricambi_NTSCellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvNnricambi.NTSCellValueChanged

        ' Number of units that ar_perqta prices refer to; it multiplies when deriving a price and
        ' divides when rebuilding a value.
        Dim myPerqta As Decimal = 0
        ' Receives the ARTICO row; it is cleared right after the read and again in Finally so no
        ' rows are left over.
        Dim rdr As DataTable = New DataTable
        Dim sErrori As String


        Try

            ' A new article or warehouse refreshes stock availability and re-decides whether the
            ' unit-of-measure column can be edited.
            If e.Column.Name = ri_codart.Name OrElse e.Column.Name = ri_codmaga.Name Then

                LeggiDisponibilitaArticolo()
                AbilitaColonnaUnMis()

            End If

            ' Only the two value columns trigger the price back-calculation; edits to prices or
            ' quantities are not handled here.
            If e.Column.Name = ri_valore.Name Or e.Column.Name = ri_valorefa.Name Then

                With grvNnricambi.NTSGetCurrentDataRow()

                    ' With no article code, both prices are zeroed whichever value column changed.
                    If NTSCStr(.Item("ri_codart")).Trim = "" Then
                        .Item("ri_prezzo") = 0
                        .Item("ri_prezzofa") = 0
                    ElseIf e.Column.Name = ri_valore.Name And NTSCDec(.Item("ri_quant")) = 0 Then
                        .Item("ri_prezzo") = 0
                    ElseIf e.Column.Name = ri_valorefa.Name And NTSCDec(.Item("ri_quantfa")) = 0 Then
                        .Item("ri_prezzofa") = 0
                    Else

                        ' Looks up the article in ARTICO to read its per-quantity factor.
                        oMenu.ValCodiceDb(NTSCStr(.Item("ri_codart")), DittaCorrente, "ARTICO", "S", "", rdr, "", "", "")
                        ' If the lookup returned no rows, Rows(0) throws and the Catch reports the
                        ' error, leaving the row unchanged.
                        myPerqta = NTSCDec(rdr.Rows(0).Item("ar_perqta"))
                        rdr.Clear()


                        If e.Column.Name = ri_valore.Name Then

                            ' Example: value 10, quantity 3, ar_perqta 1, two price decimals gives
                            ' 10 / 3 * 1 = 3.333, rounded to 3.33.
                            .Item("ri_prezzo") = ArrDbl(NTSCDec(.Item("ri_valore")) / NTSCDec(.Item("ri_quant")) * myPerqta, oMenu.TrovaNdecSuPrzUn(0))
                            ' The value is recomputed from the rounded price (per ar_perqta units) at
                            ' value decimals, so the example above stores 9.99 instead of 10.
                            .Item("ri_valore") = ArrDbl(NTSCDec(.Item("ri_quant")) * NTSCDec(.Item("ri_prezzo")) / myPerqta, oMenu.TrovaNdec(0))

                        End If

                        If e.Column.Name = ri_valorefa.Name Then


                            ' Dividing by each (100 - discount) / 100 turns the net value back
                            ' into a gross list price. Example: value 90, quantity 1, ar_perqta 1,
                            ' first discount 10 and others 0 gives 90 / 0.9 = 100. A discount of
                            ' 100 makes a divisor zero and the Catch reports the exception.
                            .Item("ri_prezzofa") = ArrDbl(NTSCDec(.Item("ri_valorefa")) / NTSCDec(.Item("ri_quantfa")) * myPerqta / ((100 - NTSCDec(.Item("ri_scontfa1"))) / 100) / ((100 - NTSCDec(.Item("ri_scontfa2"))) / 100) / ((100 - NTSCDec(.Item("ri_scontfa3"))) / 100) / ((100 - NTSCDec(.Item("ri_scontfa4"))) / 100) / ((100 - NTSCDec(.Item("ri_scontfa5"))) / 100) / ((100 - NTSCDec(.Item("ri_scontfa6"))) / 100), oMenu.TrovaNdecSuPrzUn(0))
                            ' Rebuilds the net value as quantity * price / ar_perqta times each
                            ' (100 - discount) / 100. With the example above: 1 * 100 / 1 * 0.9 =
                            ' 90.
                            .Item("ri_valorefa") = ArrDbl(NTSCDec(.Item("ri_quantfa")) * NTSCDec(.Item("ri_prezzofa")) / myPerqta / 100 * (100 - NTSCDec(.Item("ri_scontfa1"))) / 100 * (100 - NTSCDec(.Item("ri_scontfa2"))) / 100 * (100 - NTSCDec(.Item("ri_scontfa3"))) / 100 * (100 - NTSCDec(.Item("ri_scontfa4"))) / 100 * (100 - NTSCDec(.Item("ri_scontfa5"))) / 100 * (100 - NTSCDec(.Item("ri_scontfa6"))), oMenu.TrovaNdec(0))

                        End If

                    End If

                End With

            End If

        Catch ex As Exception

            ' Errors are reported through GestError; the grid row keeps any item values written
            ' before the failure.
            sErrori = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            ' Clears rdr on the error path as well, because the early clear is skipped when the
            ' lookup throws.
            rdr.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Enables the unit-of-measure column through GctlSetEnable only when the current row's article
    ''' code is exactly "D" or "M", with no trimming. Any other code, and also the case with no
    ''' current row, disables it.
    ''' </summary>
    Public Overridable Sub AbilitaColonnaUnMis()

        Try

            If Not grvNnricambi.NTSGetCurrentDataRow Is Nothing AndAlso (NTSCStr(grvNnricambi.NTSGetCurrentDataRow.Item("ri_codart")) = "D" OrElse NTSCStr(grvNnricambi.NTSGetCurrentDataRow.Item("ri_codart")) = "M") Then
                GctlSetEnable(ri_unmis)
            Else
               ri_unmis.Enabled = False
            End If

        Catch ex As Exception

            Dim myErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Checks, in order, the lead code, the subject and the call type. The first one that fails
    ''' moves to tab 0, shows its message and returns False. Setting lLastTabindex to 0 first makes
    ''' the page-change handler ignore the event this tab move raises. If an exception occurs, the
    ''' function ends with no Return and so yields False.
    ''' </summary>
    Public Overridable Function CheckTesta() As Boolean

        Try

            If NTSCInt(edOp_codlead.Text) = 0 Then

                lLastTabindex = 0
                tsGchi.SelectedTabPageIndex = 0
                oApp.MsgBoxErr(oApp.Tr(Me, 129642031247128906, "Indicare un codice Lead valido."))
                Return False

            End If

            If edOp_oggetto.Text.Trim = "" Then

                lLastTabindex = 0
                tsGchi.SelectedTabPageIndex = 0
                oApp.MsgBoxErr(oApp.Tr(Me, 129642031841367187, "Oggetto chiamata obbligatorio."))
                Return False

            End If

            If NTSCInt(edOp_codtchi.Text) = 0 Then

                lLastTabindex = 0
                tsGchi.SelectedTabPageIndex = 0
                oApp.MsgBoxErr(oApp.Tr(Me, 129642031585205078, "Indicare un codice Tipo chiamata valido."))
                Return False

            End If

            Return True

        Catch ex As Exception

            Dim myErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Runs when the user moves between tabs and guards each move by the page being left.
    ''' </summary>
    Public Overridable Sub tsGchi_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tsGchi.SelectedPageChanged

        Try

            ' A locked form changes tabs freely, with no checks or saves.
            If oCleGchi.nStato = BaseStatusForm.Bloccato Then Exit Sub

            ' The tab index matches the one code just forced, so this event came from that forced
            ' move. Resetting to -1 lets the next real change be processed.
            If lLastTabindex = tsGchi.SelectedTabPageIndex Then

                lLastTabindex = -1
                Exit Sub

            End If

            ' Leaving the header page needs valid header fields. If they are not valid, CheckTesta
            ' has already moved back to tab 0.
            If e.PrevPage.Name = tsGchi.TabPages(0).Name Then

                If Not CheckTesta() Then Exit Sub

            End If

            If e.PrevPage.Name = tsGchi.TabPages(1).Name Then

                ' Commits the value of the control still being edited, so bAttivitHasChanges
                ' reflects it.
                ValidaLastControl()

                If oCleGchi.bAttivitHasChanges Then

                    ' A failed activity save forces the user back to the activity tab. The
                    ' matching lLastTabindex makes that move skip these checks.
                    If Not oCleGchi.AttivitSalva(False) Then

                        lLastTabindex = 1
                        tsGchi.SelectedTabPageIndex = 1
                        Exit Sub

                    End If
                    ' Runs only after a successful save of changed activity data.
                    ImpostaAttprevcCorrente()

                End If

            End If

            'agginta per controllo attivita aperta, inizialmente chiusa
            If tsGchi.SelectedTabPageIndex = 1 Then

                ' Opening the activity tab opens the current activity. When bEvadi is set
                ' afterwards, the form state is not refreshed.
                AttivitApri()
                If bEvadi Then Exit Sub

            End If

            SetStato1()

        Catch ex As Exception

            Dim myErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Always returns True and does nothing else; derived forms can override it.
    ''' </summary>
    Public Overridable Function AggiornaGriglieVis() As Boolean
        AggiornaGriglieVis = True
    End Function


    '---------------------------------------------------------------------------------------
    ' Procedure : ApriOfferta
    ' DateTime  : 11/01/2013
    ' Purpose   : Apre offerta se esiste
    '---------------------------------------------------------------------------------------
    '
    Public Overridable Function ApriOfferta(ByVal lCodattp As Integer) As Boolean

        ' Filled by oCleGchi.GetOfferta with a TESTOFF table holding the offer linked to the
        ' activity.
        Dim dsoff As DataSet = Nothing
        Dim lAnno As Integer, lNumord As Integer, lVersione As Integer
        Dim sSerie As String = "", lCodattp2 As Integer = 0, sLitArgo As String = ""


        Try

            ' A locked form does not open offers.
            If oCleGchi.nStato = BaseStatusForm.Bloccato Then
                Return False
            End If

            oCleGchi.GetOfferta(lCodattp, dsoff)

            'OFFERTA
            If dsoff.Tables("TESTOFF").Rows.Count = 0 Then

                oApp.MsgBoxErr(oApp.Tr(Me, 129467273366426950, "Non esiste un'Offerta associata alla Chiamata corrente."))

                Return False

            End If

            ' Only the first linked offer row is used.
            With dsoff.Tables("TESTOFF").Rows(0)

                lAnno = NTSCInt(.Item("td_anno"))
                sSerie = NTSCStr(.Item("td_serie"))
                lNumord = NTSCInt(.Item("td_numord"))
                lVersione = NTSCInt(.Item("td_vers"))
                ' The linked activity code is kept so it can still be updated if the offer is
                ' removed in the child program.
                lCodattp2 = NTSCInt(.Item("td_codattp"))

            End With


            ' Fields are left-padded with zeros and cut to the rightmost 4 or 9 characters.
            ' Example: year 99, series "A", number 45, version 1 gives
            ' "APRI;0099;A;000000045;000000001;".
            sLitArgo = "APRI;" & Strings.Right("".PadLeft(4, "0") & NTSCStr(lAnno), 4) & ";" & sSerie & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(lNumord), 9) & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(lVersione), 9) & ";"
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", "", DittaCorrente, "", "Gestione Offerte", Nothing, sLitArgo, True, True)

            ' Reads the offer again after the child program closes, to see whether it still
            ' exists.
            oCleGchi.GetOfferta(lCodattp, dsoff)

            If dsoff.Tables("TESTOFF").Rows.Count = 0 Then

                ' The offer no longer exists, so the form returns to the management tab and the
                ' activity linked to it is updated.
                tsGchi.SelectedTabPageIndex = 0 'gestione
                oCleGchi.AggiornaAttivitaLegataOfferta(lCodattp2)

            End If

            Return True

        Catch ex As Exception

            Dim myErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    Public Overridable Sub OffertaDaChiamata(ByVal lCodattp As Integer)

        Dim myLitArgo As String = "", sAction As String = ""
        Dim lAnno As Integer, lNumord As Integer, lVers As Integer

        Dim sErrori As String


        Try

            If oCleGchi.nStato = BaseStatusForm.Bloccato Then Exit Sub

            Cursor = Cursors.WaitCursor

            ' The call is saved before the offer is looked up, so the back-end works on stored
            ' data; a failed save stops the action.
            If Not Me.Salva(True) Then Exit Sub


            '  7559 add per controllare che esista l'offerta associata all'attività
            If Not oCleGchi.OffertaDaChiamata(lCodattp, lAnno, sAction, lNumord, lVers) Then Exit Sub


            '  7559 add per controllare se lo stato della testata è da validare
            '  e nel caso il ciclo for riposiziona sull'attività legata all'offerta
            '  cominciando da quella con codattp uguale a quella selezionata e non la prima
            For i As Integer = 0 To oCleGchi.dsShared.Tables("ATTPREVC").Rows.Count - 1

                ' Only ap_conferm from the matching ATTPREVC row is copied onto the current
                ' activity, when one is open (ATTIVIT is empty on the call's page).
                With oCleGchi.dsShared.Tables("ATTPREVC").Rows(i)
                    ' Aggiorna offertattp con i dati dell'offerta (Legata)
                    If oCleGchi.dsShared.Tables("ATTIVIT").Rows.Count > 0 AndAlso NTSCInt(.Item("ap_codattp")) = NTSCInt(oCleGchi.dsShared.Tables("ATTIVIT").Rows(0).Item("ap_codattp")) Then

                        ' Copies the confirmation flag onto the open activity; the loop stops at
                        ' the first match.
                        oCleGchi.dsShared.Tables("ATTIVIT").Rows(0).Item("ap_conferm") = NTSCStr(.Item("ap_conferm"))

                        ' Marks the copied value as unchanged in ATTIVIT, so the save below does
                        ' not count it as an edit.
                        oCleGchi.dsShared.Tables("ATTIVIT").AcceptChanges()
                        Exit For
                    End If
                End With

            Next

            ' Saves again before the offer program is opened.
            If Not Me.Salva(True) Then Exit Sub


            '  7559 mod per aprire la griglia con l'offerta dell'anno selezionata (riportare al codice 135 del 2009)

            myLitArgo = "APRI;" & Strings.Right("".PadLeft(4, "0") & NTSCStr(lAnno), 4) & ";" & sAction & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(lNumord), 9) & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(lVers), 9) & ";"
            ' The argument string is built the same way as in ApriOfferta, using sAction as the
            ' series.
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", oApp.Tr(Me, 128784095957782000, "Gestione offerte"), DittaCorrente, "", "", Nothing, myLitArgo, True, True)


        Catch ex As Exception

            sErrori = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Saves the call, asks oCleGchi to create the transport document for material arriving (flag
    ''' False), saves again, then opens the documents program on it with document type "M". Any
    ''' failed step stops the sequence.
    ''' </summary>
    Public Overridable Sub ArrivoMat()
        Dim myLitArgo As String = ""
        Dim pLresult As Integer = 0
        Dim pNum As Integer = 0
        Dim pSerie As String = ""
        Dim sErrori As String

        Try

            If oCleGchi.nStato = BaseStatusForm.Bloccato Then Exit Sub

            Cursor = Cursors.WaitCursor

            If Not Me.Salva(True) Then Exit Sub

            If Not oCleGchi.CreaDDTPerArrivoResoMat(pNum, pSerie, pLresult, False) Then Exit Sub

            If Not Me.Salva(True) Then Exit Sub

            '-1) Apertura della testata movimenti
            myLitArgo = "APRI;M;" & Strings.Right("".PadLeft(4, "0") & NTSCStr(pNum), 4) & ";" & pSerie & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(pLresult), 9) & ";"
            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129470671354624149, "Gestione Documenti"), DittaCorrente, "", "", Nothing, myLitArgo, True, True)

        Catch ex As Exception

            sErrori = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Same sequence as ArrivoMat, but passes True to create the return document and opens it with
    ''' document type "B".
    ''' </summary>
    Public Overridable Sub RestituzioneMat()
        Dim myLitArgo As String = ""
        Dim pLresult As Integer = 0
        Dim pNum As Integer = 0
        Dim pSerie As String = ""
        Dim sErrori As String

        Try

            If oCleGchi.nStato = BaseStatusForm.Bloccato Then Exit Sub

            Cursor = Cursors.WaitCursor

            If Not Me.Salva(True) Then Exit Sub

            If Not oCleGchi.CreaDDTPerArrivoResoMat(pNum, pSerie, pLresult, True) Then Exit Sub

            If Not Me.Salva(True) Then Exit Sub

            '-1) Apertura della testata movimenti
            myLitArgo = "APRI;B;" & Strings.Right("".PadLeft(4, "0") & NTSCStr(pNum), 4) & ";" & pSerie & ";" & Strings.Right("".PadLeft(9, "0") & NTSCStr(pLresult), 9) & ";"
            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129470704387056555, "Gestione Documenti"), DittaCorrente, "", "", Nothing, myLitArgo, True, True)

        Catch ex As Exception

            sErrori = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Clearing the invoiced flag needs a password; checking it is never challenged. This handler
    ''' does nothing on a locked form or when bSaltaValidazioneFatturato is set.
    ''' </summary>
    Public Overridable Sub ckAc_fatturato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAc_fatturato.CheckedChanged
        Dim dsr As DialogResult
        Dim msgLit As String = ""
        Dim strInput As String = ""

        Try

            If oCleGchi.nStato = BaseStatusForm.Bloccato Then Exit Sub

            If bSaltaValidazioneFatturato Then Exit Sub

            If Not ckAc_fatturato.Checked Then

ChiediPwd:

                ' Label that the retry branch jumps back to, so the prompt repeats until the user
                ' enters the right password, leaves it empty, or answers No.
                msgLit = oApp.Tr(Me, 130990795247507862, "Inserire la password per la modifica del campo ") & CStrSQL(ckAc_fatturato.Text) & "."

                strInput = oApp.InputBoxNew(msgLit, "", True)
                ' The input is upper-cased before the comparison, so oCleGchi.strPwd matches only
                ' as an upper-case value.
                strInput = UCase(strInput)

                If strInput = "" Then

                    ' An empty entry puts the flag back. The nested CheckedChanged event sees
                    ' Checked set and does nothing.
                    ckAc_fatturato.Checked = True
                    Exit Sub

                End If

                If strInput <> oCleGchi.strPwd Then

                    dsr = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129472657928998354, "Attenzione!" & vbCrLf & "Password per modifica campo |" & CStrSQL(ckAc_fatturato.Text) & "| NON corretta." & vbCrLf & "Ripetere l'inserimento?"))

                    ' Yes asks for the password again; No restores the flag.
                    If dsr = Windows.Forms.DialogResult.Yes Then
                        GoTo ChiediPwd
                    ElseIf dsr = Windows.Forms.DialogResult.No Then

                        ckAc_fatturato.Checked = True
                        Exit Sub

                    End If

                Else

                    ' The correct password keeps the flag cleared.
                    ckAc_fatturato.Checked = False
                    Exit Sub

                End If

            End If

        Catch ex As Exception

            Dim myErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

End Class 'FRMCSGCHI
