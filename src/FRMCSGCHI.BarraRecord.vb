' Toolbar handlers for a form with a general-data tab page and an activity tab page, which holds
' an activity detail grid and a spare parts grid. The zoom handler finds the focused control and
' fills a fresh CLE__PATB with filters. It runs NTSZOOM.ZoomStrIn with a zoom name and copies the
' value back into the field when it changed. The New, Save, Delete and Restore handlers branch on
' tsGchi.SelectedTabPageIndex and on which grid has focus, and hand the data work to oCleGchi.
' New, Save and Restore call SetStato1 in Finally. Each of the seven handlers sends exceptions to
' GestError.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP


#End Region ' Imports

Partial Public Class FRMCSGCHI

    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' The ElseIf chain checks the controls in this order and only the first focused one is zoomed.
    ''' Nothing happens when NTSFindControlForZoom returns Nothing. A focused control not listed
    ''' falls through to NTSCallStandardZoom at the end.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

        ' -------------------------------------------------------------
        ' Viene richiamato dalla voce di menu "Zoom"
        ' -------------------------------------------------------------

        Dim s As String
        Dim oCtl As Windows.Forms.Control
		Dim dt As New DataTable
		' These stay 0 when the LEADS lookup fails, so a contract or prepaid filter then compares
		' the account with 0.
		Dim lCodconto As Integer, lCodDest As Integer
		Dim oPar As CLE__PATB
        Dim sFiltParAgg As String = ""
		Dim ds As DataSet = Nothing
        Dim sErr As String ' errore ritornato dalla GestError

        Try

            ' Se non ci sono informazioni nella pagina, non devo gestire 
            oCtl = NTSFindControlForZoom()
            If oCtl Is Nothing Then Exit Sub

            ' A new parameter object per click, so no strAlfpar, strTipo or lContoCF carries over
            ' from an earlier zoom.
            oPar = New CLE__PATB

            ' This and the other operator fields use the "ZOOMORGANIG" zoom with strTipo "I" and
            ' lContoCF 0, seeded with the field's current text.
            If edOp_opricc.Focused Then
                ' zoom del campo alfanumerico
				SetFastZoom(edOp_opricc.Text, oPar)

				NTSZOOM.strIn = edOp_opricc.Text
				oPar.lContoCF = 0
				oPar.strTipo = "I"
				NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                ' The field is rewritten only when the zoom returned a different string, so
                ' closing the zoom without a choice leaves it as it was.
                If NTSZOOM.strIn <> edOp_opricc.Text Then
                    edOp_opricc.Text = NTSZOOM.strIn
                End If
				' Validation runs after the write-back so it checks the chosen value. The
				' edOp_opresp and edFiltOperat branches do not call it.
				ValidaLastControl() ' !!
				'
			ElseIf edOp_codchia.Focused Then
				' The call zoom is seeded with "0" rather than the field text. Any other returned
				' value is a chosen call code, which is copied in and opened at once through
				' tlbApri_ItemClick with Nothing arguments.
				NTSZOOM.strIn = "0"
				NTSZOOM.ZoomStrIn("ZOOMCHIAMATE", DittaCorrente, oPar)
				If NTSZOOM.strIn <> "0" Then
					edOp_codchia.Text = NTSZOOM.strIn
                    tlbApri_ItemClick(Nothing, Nothing)
				End If
                '
            ElseIf edOp_respcl.Focused Then
                ' zoom del campo alfanumerico
                SetFastZoom(edOp_respcl.Text, oPar)
                '
                NTSZOOM.strIn = edOp_respcl.Text
                ' Unlike the "I" branches, this one uses strTipo "L" and passes the lead code from
                ' edOp_codlead as lContoCF.
                oPar.lContoCF = NTSCInt(edOp_codlead.Text)
                oPar.strTipo = "L"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_respcl.Text Then
                    edOp_respcl.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                ' 
            ElseIf edOp_opresp.Focused Then
                ' zoom del campo alfanumerico
                SetFastZoom(edOp_opresp.Text, oPar)

                NTSZOOM.strIn = edOp_opresp.Text
                oPar.lContoCF = 0
                oPar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_opresp.Text Then
                    edOp_opresp.Text = NTSZOOM.strIn
                End If
                ' 
            ElseIf edFiltOperat.Focused Then
                ' zoom del campo alfanumerico
                SetFastZoom(edFiltOperat.Text, oPar)

                NTSZOOM.strIn = edFiltOperat.Text
                oPar.lContoCF = 0
                oPar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edFiltOperat.Text Then
                    edFiltOperat.Text = NTSZOOM.strIn
                End If
                ' 
            ElseIf edOp_opinc.Focused Then
                ' zoom del campo alfanumerico
                SetFastZoom(edOp_opinc.Text, oPar)

                NTSZOOM.strIn = edOp_opinc.Text
                oPar.lContoCF = 0
                oPar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_opinc.Text Then
                    edOp_opinc.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                ' 
            ElseIf edOp_numcontr.Focused Then
                ' zoom del campo alfanumerico
                If NTSCInt(edOp_codlead.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129642007962041017, "Indicare un Lead valido prima di passare alla selezione di un numero contratto."))
                    edOp_codlead.Focus()
                    Exit Sub
                End If
                SetFastZoom(edOp_numcontr.Text, oPar)
                '
                NTSZOOM.strIn = edOp_numcontr.Text
                '
				If oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then
					lCodconto = NTSCInt(dt.Rows(0)("LE_CONTO"))
					lCodDest = NTSCInt(dt.Rows(0)("le_coddest"))
				End If
                ' The filter is built as SQL text: the company goes through CStrSQL and the
                ' account is appended as a number. With lCodconto 1500 it reads "... AND nnc_conto
                ' = 1500 AND nnc_clifor = 'C'".
                oPar.strAlfpar = " nncontras.codditt = " & CStrSQL(DittaCorrente) & " AND nnc_conto = " & CStr(lCodconto) & " AND nnc_clifor = 'C'"

                ' sFiltParAgg starts empty, so the destination condition is added only when
                ' oCleGchi.bConsideraCoddestPerNumcontr is set. For example, with lCodDest 3 it
                ' appends " AND nnc_coddest = 3".
                If oCleGchi.bConsideraCoddestPerNumcontr Then
                    sFiltParAgg &= " AND nnc_coddest = " & lCodDest
                End If
                oPar.strAlfpar &= sFiltParAgg

                NTSZOOM.ZoomStrIn("ZOOMTESTATECONTRATTI", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_numcontr.Text Then
                    edOp_numcontr.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                ' 
            ElseIf edOp_numcontrp.Focused Then
                ' zoom del campo alfanumerino per i contratti passivi
                If NTSCInt(edOp_codlead.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129642007962041016, "Indicare un Lead valido prima di passare alla selezione di un numero contratto."))
                    edOp_codlead.Focus()
                    Exit Sub
                End If
                SetFastZoom(edOp_numcontrp.Text, oPar)
                '
                NTSZOOM.strIn = edOp_numcontrp.Text
                '
                If oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then
                    lCodconto = NTSCInt(dt.Rows(0)("LE_CONTO"))
                    lCodDest = NTSCInt(dt.Rows(0)("le_coddest"))
                End If

                ' These contracts use nnc_clifor = 'F'. The account condition comes from
                ' edOp_contofatf and is added only when that field is non-zero. Otherwise the
                ' filter holds only the company and the 'F' flag.
                oPar.strAlfpar = " nncontras.codditt = " & CStrSQL(DittaCorrente) & " AND nnc_clifor = 'F'"
                If NTSCInt(edOp_contofatf.Text) <> 0 Then
                    sFiltParAgg = sFiltParAgg & " AND nnc_conto = " & NTSCInt(edOp_contofatf.Text)
                End If
                oPar.strAlfpar &= sFiltParAgg
                NTSZOOM.ZoomStrIn("ZOOMTESTATECONTRATTI", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_numcontrp.Text Then
                    edOp_numcontrp.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                '
            ElseIf edOp_idprepag.Focused Then
                ' zoom sull'ID prepagato
                If NTSCInt(edOp_codlead.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129642007962041015, "Indicare un Lead valido prima di passare alla selezione di un ID prepagato."))
                    edOp_codlead.Focus()
                    Exit Sub
                End If
                '
                If oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then
                    lCodconto = NTSCInt(dt.Rows(0)("LE_CONTO"))
                    lCodDest = NTSCInt(dt.Rows(0)("le_coddest"))
                End If
                ' Here sFiltParAgg is assigned, not appended, and becomes the whole strAlfpar.
                ' Rows are matched on nnprepag.nnp_conto, and on nnp_coddest too when
                ' bConsideraCoddestPerPrepag is set.
                sFiltParAgg = " nnprepag.codditt = " & CStrSQL(DittaCorrente) & " AND nnprepag.nnp_conto = " & lCodconto
                If oCleGchi.bConsideraCoddestPerPrepag Then
                    sFiltParAgg &= " AND nnprepag.nnp_coddest = " & lCodDest
                End If

				oPar.strAlfpar = sFiltParAgg
                ' In the prepaid branches SetFastZoom runs after strAlfpar is set, not before as
                ' in the contract branches.
                SetFastZoom(edOp_idprepag.Text, oPar)
				NTSZOOM.strIn = edOp_idprepag.Text
				NTSZOOM.ZoomStrIn("ZOOMTESTATEPREPAGATI", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edOp_idprepag.Text Then
                    edOp_idprepag.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                '
            ElseIf edAp_idprepag.Focused Then
                ' zoom sull'ID prepagato
                If NTSCInt(edOp_codlead.Text) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129467264814201060, "Indicare un Lead valido prima di passare alla selezione di un ID prepagato."))
                    edOp_codlead.Focus()
                    Exit Sub
                End If
                '
                If oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then
                    lCodconto = NTSCInt(dt.Rows(0)("LE_CONTO"))
                    lCodDest = NTSCInt(dt.Rows(0)("le_coddest"))
                End If
                sFiltParAgg = " nnprepag.codditt = " & CStrSQL(DittaCorrente) & " AND nnprepag.nnp_conto = " & lCodconto
                If oCleGchi.bConsideraCoddestPerPrepag Then
                    sFiltParAgg &= " AND nnprepag.nnp_coddest = " & lCodDest
                End If

                oPar.strAlfpar = sFiltParAgg
                SetFastZoom(edAp_idprepag.Text, oPar)
                NTSZOOM.strIn = edAp_idprepag.Text
                NTSZOOM.ZoomStrIn("ZOOMTESTATEPREPAGATI", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edAp_idprepag.Text Then
                    edAp_idprepag.Text = NTSZOOM.strIn
                End If
                ValidaLastControl() ' !!
                '
            ElseIf edAc_opinc.Focused Then
                ' zoom del campo alf. opinc (Attività chiuse)
                SetFastZoom(edAc_opinc.Text, oPar)
                '
                NTSZOOM.strIn = edAc_opinc.Text
                oPar.lContoCF = 0
                oPar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edAc_opinc.Text Then
                    edAc_opinc.Text = NTSZOOM.strIn
                End If
                ValidaLastControl()
                '
            ElseIf edAp_opinc.Focused Then
                ' zoom del campo alf. opinc (Attività da preventivare)
                SetFastZoom(edAp_opinc.Text, oPar)
                '
                NTSZOOM.strIn = edAp_opinc.Text
                oPar.lContoCF = 0
                oPar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPar)
                If NTSZOOM.strIn <> edAp_opinc.Text Then
                    edAp_opinc.Text = NTSZOOM.strIn
                End If
                ValidaLastControl()
                '
            ElseIf grvNnricambi.Focused AndAlso grvNnricambi.FocusedColumn.Name = "ri_matric" Then
                If grvNnricambi.NTSGetCurrentDataRow() Is Nothing Then
                    Exit Sub ' non dovrebbe mai accadere, ma intanto mi tutelo
                End If
				If oMenu.ValCodiceDb(NTSCStr(grvNnricambi.NTSGetCurrentDataRow()("ri_codart")), DittaCorrente, "ARTICO", "S", "", dt, "", "", "") Then
					If NTSCStr(dt.Rows(0)("ar_gestmatr")) = "S" Then
						' s is a positional list split by semicolons and passed in strTipo. Each
						' value, and each empty slot in the run of semicolons, holds a fixed
						' place, so adding or removing a separator shifts every later value.
						s = "BNVEBOLL;"
						s = s & NTSCStr(grvNnricambi.NTSGetCurrentDataRow()("ri_codart")) & ";"
						s = s & NTSCStr(grvNnricambi.NTSGetCurrentDataRow()("ri_codmaga")) & ";"
						s = s & "2;" ' VECMGALL = 2 (prende solo il magazzino UL)
						s = s & "TTSTMATR;" ' Codice testo per l'intestazione in anagrafico
						s = s & "TTSTMATS;" ' Codice testo per l'intestazione in storico
						s = s & ";;;;;;;;;;;;;" ' IN locazione,IN magazzino da causale,IN testi paragrafo,IN Note Agg. Reg. Anag.
						' ar_ultfase is passed twice, once as the starting phase and once as the
						' last phase.
						s = s & NTSCStr(dt.Rows(0)("ar_ultfase")) & ";" ' Fase di partenza in inserimento
						s = s & NTSCStr(dt.Rows(0)("ar_ultfase")) & ";" ' Ultima Fase
						oPar.strTipo = s
                        NTSZOOM.ZoomStrIn("ZOOMSCHEDEARTMATR", DittaCorrente, oPar)
                        ' A non-blank strOut is taken as a semicolon list whose first field is the
                        ' serial number. It is written to both the data row and the grid cell so
                        ' the two agree.
                        If oPar.strOut.Trim() <> "" Then
                            ' la do così, meglio metterci una pezza, ora, e eventualmente fare un upgrade e
                            ' scriverci sopra un codice più intellegibile se ho tempo
                            grvNnricambi.NTSGetCurrentDataRow()("ri_matric") = oPar.strOut.Split(";"c)(0)
                            grvNnricambi.SetFocusedRowCellValue(ri_matric, oPar.strOut.Split(";"c)(0))
                        End If
                    End If
                End If
            Else
                NTSCallStandardZoom()
            End If


        Catch ex As Exception
			' Exceptions from any branch end here and are not rethrown, so a failed zoom leaves
			' the fields as they were when it failed.
			sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

		End Try

	End Sub

	''' <summary>
	''' On the general page, CheckTesta must pass before moving to the activity page. There a new
	''' activity is started only if ATTPREVC already had rows. With 0 rows it just switches page,
	''' with 2 rows it calls AttivitNuovo. On the activity page, focus in the spare parts grid adds
	''' a grid row, any other focus adds an activity. Other pages do nothing.
	''' </summary>
	Public Overridable Sub tlbRecordNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordNuovo.ItemClick

		' -------------------------------------------------------------
		' Viene richiamata dalla voce di menu "Nuovo"
		' -------------------------------------------------------------

		' SE sono nella pagina dei dati generali, gestisco normale.
		' Se sono in una delle pagine del dettaglio, devo chiedere dove inserirla.

		Dim sErr As String ' errore ritornato dalla GestError
		Dim iNumAtt As Integer = 0 ' conta il numero di attività prima di chiamare la nuova attività

		Try

			' -------------------------------------------------------------
			' caso che mi interessa gestire: NUOVO da pagina Attività
			' -------------------------------------------------------------
			Select Case tsGchi.SelectedTabPageIndex
				Case 0		' sono nella pagina dei dati generali
					If CheckTesta() = False Then
						Exit Sub
					End If

					' The row count is read before the tab page changes.
					iNumAtt = dsGchi.Tables("ATTPREVC").Rows.Count
					tsGchi.SelectedTabPageIndex = 1
					If iNumAtt > 0 Then
						AttivitNuovo()
					End If

				Case 1		' sono nella pagina dell'anagrafica dei dati generali
					If grNnricambi.ContainsFocus Then
						grvNnricambi.NTSNuovo("")
					Else
						AttivitNuovo()
					End If
			End Select

		Catch ex As Exception
			sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		Finally
			' SetStato1 runs even after Exit Sub or an exception, so the form state is refreshed
			' in every case.
			SetStato1()

		End Try

	End Sub

	''' <summary>
	''' Save acts only on the activity page. Activity saving is not blocked by checks: with no grid
	''' focused, oCleGchi.AttivitSalva(False) runs and ImpostaAttprevcCorrente follows.
	''' </summary>
	Public Overridable Sub tlbRecordSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordSalva.ItemClick

		Dim sErr As String ' errore ritornato dalla GestError

		Try
			' Commits the edit in progress to the bound data before anything is saved.
			ValidaLastControl()

			If tsGchi.SelectedTabPageIndex = 1 Then
				If grNnricambi.ContainsFocus Then
					RicambiSalva()
				Else
					' Attività NON può essere bloccata da controlli
					If grAttivitd.ContainsFocus Then
                        AttivitdSalva()
                    Else
                        oCleGchi.AttivitSalva(False)
                        ImpostaAttprevcCorrente()
                    End If
				End If
			End If

		Catch ex As Exception
			sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		Finally
			SetStato1()

		End Try

	End Sub

	Public Overridable Sub tlbRecordCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordCancella.ItemClick

		' -------------------------------------------------------------
		' Viene richiamata dalla voce di menu "Cancella"
		' -------------------------------------------------------------

		Dim sErr As String ' errore ritornato dalla GestError

		Try
			' ------------------------------------------------------------
			' faccio la distinzione relativamente alla pagina visualizzata
			' ------------------------------------------------------------
			If tsGchi.SelectedTabPageIndex = 1 Then
				' A spare part is deleted only when its grid has focus and RICAMBI has rows. When
				' the grid is focused but RICAMBI is empty, the Else branch below runs. If the
				' grid delete returns False nothing is saved, otherwise RicambiSalva(True) stores
				' the removal.
				If grNnricambi.ContainsFocus And dsGchi.Tables("RICAMBI").Rows.Count > 0 Then
					If grvNnricambi.NTSDeleteRigaCorrente(dcNnricambi, True, Nothing) = False Then
						Exit Sub
					End If
					oCleGchi.RicambiSalva(True)
				Else
					' Any other focus on this page deletes the whole activity. The top panel's
					' bindings are cleared first, and added back when the delete is refused or declined.
					NTSFormClearDataBinding(pnTabPag2Top)
					If Not AttivitCancella() Then NTSFormAddDataBinding(dcAttivit, pnTabPag2Top)
				End If
			End If

		Catch ex As Exception
			sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' Restore acts only on the activity page. In either grid the current row is reset through
	''' oCleGchi, using the binding's Position and Filter, between the Before and After grid calls.
	''' A Before call returning False stops it.
	''' </summary>
	Public Overridable Sub tlbRecordRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordRipristina.ItemClick


        Dim oRis As DialogResult

        Dim sErr As String ' errore ritornato dalla GestError

        Try
            ' Controllo sulla pagina visualizzata
            If tsGchi.SelectedTabPageIndex = 1 Then
                ValidaLastControl()

                If grNnricambi.ContainsFocus Then
                    If grvNnricambi.NTSRipristinaRigaCorrenteBefore(dcNnricambi, True) = False Then
                        Exit Sub
                    End If
                    ' eseguo la ripristinaRicambi()
                    oCleGchi.RicambiRipristina(dcNnricambi.Position, dcNnricambi.Filter)

                    grvNnricambi.NTSRipristinaRigaCorrenteAfter()
                ElseIf grAttivitd.ContainsFocus Then
                    If grvAttivitd.NTSRipristinaRigaCorrenteBefore(dcAttivitd, True) = False Then
                        Exit Sub
                    End If
                    oCleGchi.AttivitdRipristina(dcAttivitd.Position, dcAttivitd.Filter)

                    grvAttivitd.NTSRipristinaRigaCorrenteAfter()
                ElseIf sender IsNot Nothing Then
                    ' The question defaults to No. A Yes reloads the activity through
                    ' VisualizzaAttivita, which discards the edits to the detail rows and spare
                    ' parts as well.
                    oRis = oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129434632994632325, "Ripristinare TUTTE le modifiche apportate all'attività (compreso dettaglio righe e ricambi)?"))
                    If oRis = DialogResult.No Then
                        Exit Sub
                    End If
                    '
                    VisualizzaAttivita()

                End If
            End If

        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            SetStato1()
        End Try
    End Sub

    Public Overridable Sub tlbOffertaDaChiamata_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaDaChiamata.ItemClick

        Dim drRights() As DataRow = Nothing
        Dim sErr As String ' errore ritornato dalla GestError

        Try
            ' Keeps the ATTPREVC rows whose ap_flevas is not 'S'. If there are none, the user is
            ' told and no offer is generated.
            drRights = dsGchi.Tables("ATTPREVC").Select("ap_flevas <> 'S'")
            If drRights.Length = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130746894979091067, _
                                        "Non è possibile generare un'offerta in quanto tutte le attività della chiamata risultano eseguite. "))
                Exit Sub
            End If

            OffertaDaChiamata(0)

        Catch ex As Exception
            sErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens an offer through ApriOfferta(0), and any exception goes to GestError like the other
    ''' handlers.
    ''' </summary>
    Public Overridable Sub tlbApriOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriOfferta.ItemClick
        Try
            ApriOfferta(0)
        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
