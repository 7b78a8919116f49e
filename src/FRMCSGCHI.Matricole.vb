' Backs a service-call form with stock display, job-number generation, report printing,
' serial-number import, activity navigation and field toggling. Each handler reads the form's
' editors and grids, calls the business object oCleGchi, and writes the results back into labels
' and editors. The handlers share the dsGchi tables, the dcAttprevc position and two flags:
' bSaltaInizializzaCampiDaMatrprod and oCleGchi.bInSalvataggioAttività. Each flag is set around a
' single call and cleared in a Finally block. Printing saves the call before building the report,
' and activity navigation saves the current activity before moving.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL


    ''' <summary>
    ''' Fills the on-hand, available and on-order labels for the current spare-parts row. It returns
    ''' False when no row is selected, and also after an exception, because the Catch has no Return
    ''' and the function falls back to its default. It returns True once values are shown, including
    ''' the all-zero case when ARTPRO has no rows.
    ''' </summary>
    Public Overridable Function LeggiDisponibilitaArticolo() As Boolean
        Dim oDs As DataSet = Nothing
        Dim sErrore As String
        Dim oRow As DataRow

        Try

            If grvNnricambi.NTSGetCurrentDataRow Is Nothing Then
                lbXx_esist.Text = Format(0, oApp.FormatQta)
                lbXx_dispon.Text = Format(0, oApp.FormatQta)
                lbXx_ordin.Text = Format(0, oApp.FormatQta)

                Return False
            End If

            ' Relies on this call leaving oDs with an ARTPRO table; if oDs stays Nothing, the row
            ' count check throws and the Catch reports it.
            oCleGchi.LeggiDisponibilitaArticolo(NTSCStr(grvNnricambi.NTSGetCurrentDataRow("RI_CODART")), NTSCStr(grvNnricambi.NTSGetCurrentDataRow("RI_CODMAGA")), oDs)
            If oDs.Tables("ARTPRO").Rows.Count = 0 Then
                lbXx_esist.Text = Format(0, oApp.FormatQta)
                lbXx_dispon.Text = Format(0, oApp.FormatQta)
                lbXx_ordin.Text = Format(0, oApp.FormatQta)
            Else
                oRow = oDs.Tables("ARTPRO").Rows(0)

                lbXx_esist.Text = Format(NTSCDec(oRow("ap_esist")), oApp.FormatQta)
                ' Available is on-hand minus reserved, passed through ArrDbl with 3 places: 10.5
                ' on hand and 2.25 reserved show 8.25.
                lbXx_dispon.Text = Format(ArrDbl(NTSCDec(oRow("ap_esist")) - NTSCDec(oRow("ap_prenot")), 3), oApp.FormatQta)
                lbXx_ordin.Text = Format(NTSCDec(oRow("ap_ordin")), oApp.FormatQta)

                oRow = Nothing
            End If

            Return True

        Catch ex As Exception
            sErrore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Does nothing once the job flag ckOp_apcomm is ticked, and requires a nonzero lead. The
    ''' confirmation text warns about replacement when a job number is already present.
    ''' </summary>
    Public Overridable Sub cmdGeneraCommessa_Click(sender As Object, e As EventArgs) Handles cmdGeneraCommessa.Click
        Dim nRes As DialogResult
        Dim sMsg As String = ""
        Dim strAttORDCONTENT As String = ""

        Try

            If ckOp_apcomm.Checked Then Exit Sub

            If NTSCInt(edOp_codlead.Text) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129479627685693524, "Indicare un Lead valido prima di passare alla generazione di un nuovo numero di commessa."))
                Exit Sub
            End If

            If NTSCInt(edOp_commeca.Text) <> 0 Then
                sMsg = oApp.Tr(Me, 130990796274603994, "Attenzione!" & vbNewLine &
                                                       "E' già stato indicato un numero di commessa." & vbNewLine &
                                                       "Proseguire con la generazione di un nuovo numero di commessa sostituendo quello esistente?")
            Else
                sMsg = oApp.Tr(Me, 130990796274603995, "Confermare la generazione di un nuovo numero di commessa?")
            End If

            nRes = oApp.MsgBoxInfoYesNo_DefYes(sMsg)

            If nRes = DialogResult.No Then Exit Sub

            ' The new number is requested from the business object using the call date text.
            edOp_commeca.NTSTextDB = NTSCStr(oCleGchi.GetNumCommeca(edOp_datchia.Text))


            ' A zero result leaves the flag, the button and the job untouched, so the user can try
            ' again.
            If NTSCInt(edOp_commeca.Text) <> 0 Then
                ckOp_apcomm.Checked = True
                cmdGeneraCommessa.Enabled = False
                oCleGchi.GeneraCommessa(edOp_codlead.Text, edOp_commeca.Text)
            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' nReport selects the report: 1 is the intervention report for the current activity, 2 lists
    ''' all activities of the call, and 3 is the summary of an executed activity. nDestin is only
    ''' passed on to ReportPEInit.
    ''' </summary>
    Public Overridable Sub Stampa(nDestin As Integer, nReport As Integer)
        Dim nPrint As Integer
        Dim obj As Object
        Dim nErr As Integer = 0
        Dim strSelez As String = ""
        Dim strReportCRNome As String = ""
        Dim strReportCRPath As String = ""
        Dim dTotale As Decimal = 0
        Dim dImposta As Decimal = 0
        Dim dTotaleImposta As Decimal = 0
        Dim rowsAttconsc() As DataRow

        Try

            ' --- Seleziono il primo Tab
            tsGchi.SelectedTabPageIndex = 0

            ' --- Controllo se esistono i riferimenti nelle Attivita schedulate (ATTPREVC)
            Select Case nReport
                ' Reports 1 and 2 need a current activity row; report 1 reads its ap_codattp to
                ' narrow the selection.
                Case 1, 2
                    If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129483692767550308, _
                            "Attenzione!" & vbCrLf & _
                            "La chiamata corrente |" & CStrSQL(NTSCStr(oCleGchi.lCodchia)) & "| - |" & edOp_oggetto.Text & "|" & vbCrLf & _
                            "non possiede un'Attività da svolgere valida" & vbCrLf & _
                            "dalla quale stampare il rapporto di intervento." & vbCrLf & _
                            "Operazione annullata."))
                        Exit Sub
                    End If
                Case 3
                    ' OrElse keeps the Nothing row from being indexed; the activity must also be
                    ' flagged executed with ap_flevas = "S".
                    If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing OrElse _
                        NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_flevas")) <> "S" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129483692724630948, _
                            "Attenzione!" & vbCrLf & _
                            "La chiamata corrente |" & CStrSQL(NTSCStr(oCleGchi.lCodchia)) & "| - |" & edOp_oggetto.Text & "|" & vbCrLf & _
                            "non possiede un'Attività eseguita valida" & vbCrLf & _
                            "dalla quale stampare il consuntivo attività." & vbCrLf & _
                            "Operazione annullata."))
                        Exit Sub
                    End If
            End Select


            ' --- Salvo la Chiamata
            If Not Salva(False) Then Exit Sub

            ' -- inizializzo i dati per richiamare il report
            Select Case nReport
                Case 1, 2
                    strReportCRNome = "Reports1"
                    strReportCRPath = "BSCSCHIA.RPT"

                    ' For company X, call 125 and activity 7, report 1 restricts to codditt X,
                    ' op_codchia 125 and ap_codattp 7, while report 2 drops the activity clause.
                    If nReport = 1 Then
                        ' --- Rapporto intervento
                        strSelez = "{nnchiam.codditt} = " & CStrSQL(DittaCorrente) & _
                                    " And {nnchiam.op_codchia} = " & oCleGchi.lCodchia & _
                                    " And {attprevc.ap_codattp} = " & NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp"))
                    Else
                        ' --- Elenco attivita di intervento
                        strSelez = "{nnchiam.codditt} = " & CStrSQL(DittaCorrente) & _
                                    " And {nnchiam.op_codchia} = " & oCleGchi.lCodchia
                    End If

                Case 3
                    ' --- Consuntivo Attivita
                    strReportCRNome = "Reports2"
                    strReportCRPath = "BSCSCHI2.RPT"

                    ' Takes the first summary row linked to the current activity; with no matching
                    ' ATTCONSC row, indexing rowsAttconsc(0) throws and the Catch reports it
                    ' before anything prints.
                    rowsAttconsc = dsGchi.Tables("ATTCONSC").Select("ac_codattp = " & NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp")))
                    ' The call and summary codes are concatenated without CStrSQL, as numbers,
                    ' while the company code goes through CStrSQL.
                    strSelez = "{nnchiam.codditt} = " & CStrSQL(DittaCorrente) & _
                                    " And {nnchiam.op_codchia} = " & oCleGchi.lCodchia & _
                                    " And {attconsc.ac_codattc} = " & NTSCStr(rowsAttconsc(0)("ac_codattc"))

                    ' --- Calcolo il totale dell'attivita e lo iva 
                    If Not oCleGchi.CalcolaTotaleConsAtt(dTotale, dImposta, dTotaleImposta, NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp"))) Then Exit Sub

            End Select

            ' --- Setto il Riferimento della chiamato per il metodo di uscita dalla maschera
            If bChiudiAfterStampa Then
                ' Runs before the report engine is started, so it takes effect even if the report
                ' later fails to open.
                SetStato0()
            End If

            ' ReportPEInit returns a two-dimensional array indexed by print job in its second
            ' dimension. Row 0 holds the job number and row 2 the selection text given to
            ' CrpeResolveFormula. Nothing returned means no report to run.
            obj = oMenu.ReportPEInit(oApp.Ditta, Me, "BSCSGCHI", strReportCRNome, " ", 0, nDestin, strReportCRPath, False, "", False)
            If obj Is Nothing Then Exit Sub

            ' Starts at 1, so column 0 of the second dimension is never sent to the engine.
            For nPrint = 1 To UBound(CType(obj, Array), 2)
                If nReport = 3 Then
                    ' Only the summary report receives totals: each value is passed through ArrDbl
                    ' with 2 places and formatted "0.00", so 1234.567 becomes 1234.57. Names and
                    ' values end with Chr(0).
                    nErr = oMenu.PESetFormula(NTSCInt(CType(obj, Array).GetValue(0, nPrint)), "XX_TOTALE" & Chr(0), ConvStrRpt(ArrDbl(dTotale, 2).ToString("0.00")) & Chr(0))
                    nErr = oMenu.PESetFormula(NTSCInt(CType(obj, Array).GetValue(0, nPrint)), "XX_IVA" & Chr(0), ConvStrRpt(ArrDbl(dImposta, 2).ToString("0.00")) & Chr(0))
                    nErr = oMenu.PESetFormula(NTSCInt(CType(obj, Array).GetValue(0, nPrint)), "XX_TOTIVA" & Chr(0), ConvStrRpt(ArrDbl(dTotaleImposta, 2).ToString("0.00")) & Chr(0))
                End If

                ' Each job gets its selection formula resolved from its own row-2 text and the
                ' strSelez built above, then is run.
                nErr = oMenu.PESetSelectionFormula(NTSCInt(CType(obj, Array).GetValue(0, nPrint)), CrpeResolveFormula(Me, CStr(CType(obj, Array).GetValue(2, nPrint)), strSelez))
                nErr = oMenu.ReportPEVai(NTSCInt(CType(obj, Array).GetValue(0, nPrint)))
            Next


        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Re-checks the warranty whenever the first serial number passes validation.
    ''' </summary>
    Public Overridable Sub edOp_matric1_Validated(sender As Object, e As EventArgs) _
                                Handles edOp_matric1.Validated
        Try

            ArticoloInGaranzia()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' An empty serial is written as a space and then cleared, so the control goes through two text
    ''' changes although its final value stays empty.
    ''' </summary>
    Public Overridable Sub edOp_matric1_Leave(sender As Object, e As EventArgs) _
                                    Handles edOp_matric1.Leave
        Try

            If edOp_matric1.Text = "" Then
                edOp_matric1.Text = " "
                edOp_matric1.Text = ""
            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored while the call is new. Ticking the box enables the operator field only when it is
    ''' disabled, proposes lCodorgaoperat and focuses it. Unticking resets a field that is enabled
    ''' to "0" and disables it.
    ''' </summary>
    Public Overridable Sub ckOp_assegnato_CheckedChanged(sender As Object, e As EventArgs) _
                                    Handles ckOp_assegnato.CheckedChanged
        Try

            If oCleGchi.nStato = GchiStati.GchiNuovo Then Exit Sub

            If ckOp_assegnato.Checked Then
                ' --- Se non è abilitato, lo abilito e propongo l'operatore
                If Not edOp_opinc.Enabled Then
                    GctlSetVisEnab(edOp_opinc, False)
                    edOp_opinc.NTSTextDB = NTSCStr(oCleGchi.lCodorgaoperat)
                    edOp_opinc.Focus()
                End If
            Else
                ' --- Se E' abilitato, Azzero il campo e lo disabilito
                If edOp_opinc.Enabled Then
                    edOp_opinc.NTSTextDB = "0"
                    edOp_opinc.Enabled = False
                End If
            End If

            ' The operator zoom button follows the checkbox whenever the state is not new.
            cmdZoomOpopinc.Enabled = ckOp_assegnato.Checked

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the serial-number zoom filtered on the lead's customer account and destination and the
    ''' current article, then imports the ticked rows. If the article field is empty, it is filled
    ''' from the selection. The warranty and article are then refreshed.
    ''' </summary>
    Public Overridable Sub cmdSelezionaMatr_Click(sender As Object, e As EventArgs) Handles cmdSelezionaMatr.Click
        Dim bp As New CLE__PATB
        Dim oDsMatr As DataSet = Nothing
        Dim nConto As Integer
        Dim nDest As Integer
        Dim oDS As DataSet = Nothing
        Dim oRows() As DataRow
        Dim i As Integer
        Dim strCodartImp As String = ""
        Dim sDesart As String = ""

        Dim nRes As DialogResult

        Try
            Dim sCodart As String = ""
            Dim sCodarea As String = ""
            oCleGchi.GetLeads(edOp_codlead.Text, oDS)
            ' Without a LEADS row, the account and destination stay 0 and still go into the
            ' filter.
            If oDS.Tables("LEADS").Rows.Count > 0 Then
                nConto = NTSCInt(oDS.Tables("LEADS").Rows(0).Item("LE_CONTO"))
                nDest = NTSCInt(oDS.Tables("LEADS").Rows(0).Item("le_coddest"))
            End If

            ' --- Preparo la Condizione di filtro specifica
            bp.strCodart = edOp_codart.Text
            bp.lContoCF = nConto
            bp.lCoddest = nDest
            bp.strCodPdc = oCleGchi.GetQuerySelezMatricole(nConto, nDest, edOp_codart.Text)
            NTSZOOM.ZoomStrIn("ZOOMMATRICOLE", "", bp)
            ' The zoom hands back its dataset through bp.oParam; Nothing means the user selected
            ' nothing, so the handler stops.
            oDsMatr = CType(bp.oParam, DataSet)
            If oDsMatr Is Nothing Then Exit Sub
            ' Sorting by rl_codart lets a mismatch be found by comparing each row with the first.
            ' For codes B, A, A the order is A, A, B; the mismatch appears at i = 2 and A is the
            ' proposed article.
            oRows = oDsMatr.Tables("NNMATRICS").Select("xx_seleziona = 'S'", "rl_codart")
            For i = 0 To oRows.Length - 1
                If i = 0 Then
                    strCodartImp = NTSCStr(oRows(0)("rl_codart"))
                    sCodart = NTSCStr(oRows(0)("rl_codart"))
                Else
                    If strCodartImp <> NTSCStr(oRows(i)("rl_codart")) Then
                        ' When an article is already set, mixed articles are rejected: the user
                        ' either abandons or repeats the selection.
                        If Trim(edOp_codart.Text) <> "" Then
                            nRes = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129465756401094292, "Attenzione!" & vbCrLf & _
                                                                                        "La selezione delle matricole è stata fatta su articoli diversi." & vbCrLf & _
                                                                                        "Pertanto l'importazione delle matricole NON è stata effettuata." & vbCrLf & _
                                                                                        "Ripetre la selezione delle matricole?"))
                            If nRes = DialogResult.No Then Exit Sub
                            ' The recursive call reopens the zoom as a fresh handler run; Exit Sub
                            ' then stops this run from importing its own rows.
                            cmdSelezionaMatr_Click(sender, e)
                            Exit Sub
                        End If
                        nRes = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129484492371765241, "Attenzione!" & vbCrLf & _
                                                                                    "La selezione delle matricole è stata fatta su articoli diversi." & vbCrLf & _
                                                                                    "Pertanto sarà proposto l'articolo '|" & NTSCStr(oRows(0)("rl_codart")) & "|'." & vbCrLf & _
                                                                                    "Confermare la selezione?"))
                        If nRes = DialogResult.No Then Exit Sub
                        ' After the user confirms, checking stops and every ticked row, including
                        ' those of other articles, is imported below.
                        Exit For
                    End If
                End If
            Next
            If Trim(edOp_codart.Text) = "" And sCodart <> "" Then
                ' The code is written to the field even when validation fails; only the
                ' description label then stays blank.
                If oMenu.ValCodiceDb(sCodart, DittaCorrente, "ARTICO", "S", sDesart, Nothing, "", "", "") Then
                    sCodarea = sDesart
                End If
                edOp_codart.NTSTextDB = sCodart
                lbXx_codart.Text = sCodarea
            End If
            For i = 0 To oRows.Length - 1
                oCleGchi.InsertTtnnchimat(oRows(i))
            Next
            ' --- Controllo se l'articolo è in garanzia
            ArticoloInGaranzia()
            ' --- Setto il Codice Articolo 
            SettaCodart()
            ' The flag covers only the serial assignment that follows; Finally clears it even when
            ' an exception occurs.
            bSaltaInizializzaCampiDaMatrprod = True
            ' Only an empty first-serial field is filled, using the first sorted row.
            If oRows.Length > 0 And edOp_matric1.Text = "" Then
                edOp_matric1.NTSTextDB = NTSCStr(oRows(0)("rl_matric"))
            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bSaltaInizializzaCampiDaMatrprod = False
        End Try
    End Sub

    ''' <summary>
    ''' The current activity must save first; a failed save leaves the position unchanged. The
    ''' visualization flag is raised only while the activity is redisplayed and is cleared in
    ''' Finally.
    ''' </summary>
    Public Overridable Sub cmdSvolPrec_Click(sender As Object, e As EventArgs) Handles cmdSvolPrec.Click
        Try

            If Not oCleGchi.AttivitSalva(False) Then Exit Sub

            ' --- Imposto l'ultimo Attprevc
            ImpostaAttprevcCorrente()

            ' --- Passo attivita record precedente
            dcAttprevc.MovePrevious()

            ' --- Visualizzo le Attivita
            oCleGchi.bInSalvataggioAttività = True
            VisualizzaAttivita()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGchi.bInSalvataggioAttività = False
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the previous-activity handler, moving one record forward instead.
    ''' </summary>
    Public Overridable Sub cmdSvolSucc_Click(sender As Object, e As EventArgs) Handles cmdSvolSucc.Click
        Try
            If Not oCleGchi.AttivitSalva(False) Then Exit Sub

            ' --- Imposto l'ultimo Attprevc
            ImpostaAttprevcCorrente()

            ' --- Passo attivita record successivo 
            dcAttprevc.MoveNext()

            ' --- Visualizzo le Attivita
            oCleGchi.bInSalvataggioAttività = True
            VisualizzaAttivita()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGchi.bInSalvataggioAttività = False
        End Try
    End Sub


    ''' <summary>
    ''' With two or more activities, the button pointing past either end is disabled and the others
    ''' go through GctlSetVisEnab. With 3 rows, position 0 disables Previous, position 2 disables
    ''' Next and position 1 touches both. With one row or none, both buttons are disabled.
    ''' </summary>
    Public Overridable Sub SettaPulsantiScorrimentoAttprevc()
        Dim nPosizAttuale As Integer
        Try

            ' --- Scrollo l'Attività in fase di Visualizzazione
            If dsGchi.Tables("ATTPREVC").Rows.Count > 1 Then
                nPosizAttuale = dcAttprevc.Position
                ' -- PRIMO ELEMENTO
                If nPosizAttuale = 0 Then
                    cmdSvolPrec.Enabled = False
                    GctlSetVisEnab(cmdSvolSucc, False)

                    ' -- ULTIMO ELEMENTO
                ElseIf nPosizAttuale = dsGchi.Tables("ATTPREVC").Rows.Count - 1 Then
                    GctlSetVisEnab(cmdSvolPrec, False)
                    cmdSvolSucc.Enabled = False

                    ' -- ELEMENTI CENTRALI
                Else
                    GctlSetVisEnab(cmdSvolPrec, False)
                    GctlSetVisEnab(cmdSvolSucc, False)

                End If
            Else
                ' -- Un solo elemento (o nessuno): niente scorrimento
                cmdSvolPrec.Enabled = False
                cmdSvolSucc.Enabled = False
            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Status C or Z makes the second frame usable. Any other status hides it only when nStato is
    ''' 1, and otherwise leaves its visibility as it was.
    ''' </summary>
    Public Overridable Sub cbOp_status_SelectedValueChanged(sender As Object, e As EventArgs) _
                                Handles cbOp_status.SelectedValueChanged
        Dim sVal As String

        Try


            ' SelectedValue is an Object, converted implicitly to String here.
            sVal = cbOp_status.SelectedValue

            If sVal = "C" OrElse sVal = "Z" Then
                GctlSetVisEnab(fmFrame2, True)
            Else
                If oCleGchi.nStato = 1 Then
                    fmFrame2.Visible = False
                End If
            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the field first, so every early exit leaves it empty. A nonzero lead, an article and
    ''' a serial are all required. The value is written only when the lookup by lead, article and
    ''' serial returns True.
    ''' </summary>
    Public Overridable Sub SettaMatrProd()
        Dim sMatrprod As String = ""

        Try

            edMatrprod.Text = ""

            ' --- Controlli 
            If NTSCInt(edOp_codlead.Text) = 0 Or _
                edOp_codart.Text.Trim = "" Or _
                edOp_matric1.Text.Trim = "" Then
                Exit Sub
            End If


            ' --- Controllo se la matricola è gia stata data in consegna
            If Not oCleGchi.SelezionaMatrprodDaCodartMatric(NTSCInt(edOp_codlead.Text), edOp_codart.Text, edOp_matric1.Text, sMatrprod) Then Exit Sub

            ' --- Scrive il Matrprod
            edMatrprod.Text = sMatrprod

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
