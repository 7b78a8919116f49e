' Handles the load, closing and toolbar events of a child form that lists calls (the grvChia
' grid), moves to their activities (grvAttprevc) and edits spare-part rows (grvNnricambi), plus
' the buttons that drive each stage. Most handlers hand their work to the shared oCleGchi entity,
' and the form's visible stage is switched with SetStato: 0 for the call list, 1 for the activity
' list, 4 for notes. The load handler must run first, because it fills oCleGchi's configuration
' flags, the account data and the operator's organisation code that the later steps read. Every
' handler sends its exceptions to GestError, which logs them and shows them to the user.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLNS__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP

Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

    Public Overridable Sub FRMCSGCH2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nRitorno As Integer = 0
        Try
            ' If the entity's external initialisation fails, the form closes before InitControls
            ' or any data loading runs, so none of the steps below take place.
            If oCleGchi.InitExt = False Then
                Me.Close()
                Exit Sub
            End If
            InitControls()

            ' Bit 4 of the company's module mask, tested with a bitwise And, sets bModTCO. The
            ' flag is only ever set here and never cleared, so its value comes from the entity's
            ' own initial state.
            If (oMenu.ModuliDittaDitt(DittaCorrente) And 4) <> 0 Then
                oCleGchi.bModTCO = True
            End If
            ' Bit 128 of the same mask sets bModCI. That flag later decides whether the "/scarico"
            ' text goes into the account warning below.
            If (oMenu.ModuliDittaDitt(DittaCorrente) And 128) <> 0 Then
                oCleGchi.bModCI = True
            End If

            ' A failed read of the configuration table is not fatal. The user is asked whether to
            ' carry on, No is the default button, and answering No closes the form.
            If Not oCleGchi.LeggiTabpecs Then
                Dim nRisp As DialogResult = _
                oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 128550728307978584, _
                                "Attenzione!" & vbCrLf & _
                               "Mancano dati in 'Personalizzazione Customer Service'." & vbCrLf & _
                                "Pertanto non sarà possibile utilizzare alcune funzionalità." & vbCrLf & _
                               "Proseguire ugualmente con il caricamento del programma?"))
                If nRisp = System.Windows.Forms.DialogResult.No Then
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' The default payment code comes from a stored setting, with "0" as its fallback.
            ' NTSCInt turns it into an integer, so a missing setting gives 0.
            oCleGchi.nCodpagapredefinito = NTSCInt(oMenu.GetSettingBus("BSCSGCHI", _
                                                           "OPZIONI", _
                                                           ".", _
                                                           "CodPagaPredefinitoOfferte", _
                                                           "0", _
                                                           " ", _
                                                           "0"))

            'Cerco il conto da caricare in scarico
            If oCleGchi.lContoScarico <> 0 Then

                ' The non-short-circuit And runs LeggiContoScarico before checking the field. The
                ' outer test already required a nonzero account, so the second operand can only
                ' hold if the read call itself reset lContoScarico to 0.
                If oCleGchi.LeggiContoScarico() = False And oCleGchi.lContoScarico = 0 Then

                    Dim strApp As String = oApp.Tr(Me, 130990780222877136, "/scarico")
                    ' IIf returns Object, hence the ToString. When bModCI is False an empty string
                    ' goes between the pipes, so the message reads "impegno ||" with no suffix.
                    Dim strApp1 As String = IIf(oCleGchi.bModCI, strApp, "").ToString

                    oApp.MsgBoxInfo(oApp.Tr(Me, 129446802176914062, _
                                            "Attenzione!" & vbCrLf & "Non è stato indicato un conto valido in 'Personalizzazione Customer Service'" & vbCrLf & _
                                            "per lo scarico degli eventuali ricambi impegnati e non impegnati" & vbCrLf & _
                                            "o il conto esiste ma:" & vbCrLf & _
                                            " . non possiede un 'Codice pagamento' valido" & vbCrLf & _
                                             " . non possiede un 'Tipo bolla/fattura' valido" & vbCrLf & _
                                             " . è bloccato" & vbCrLf & _
                                             "o il Tipo bolla/fattura esiste ma non possiede:" & vbCrLf & _
                                             " . un 'Magazzino 1' valido;" & vbCrLf & _
                                             " . una 'Causale magazzino' valida" & vbCrLf & _
                                             "Saranno, pertanto, disabilitate le funzionalità relative all'impegno |" & strApp1 & "| dei materiali."))
                End If

            End If

            oCleGchi.LeggiTabpeve()

            ' The operator's organisation code for the current company is stored on the entity.
            ' nRitorno is passed in as an argument and its value is not checked afterwards.
            oCleGchi.lCodorgaoperat = oMenu.RitornaCodorgaDaOpnome(DittaCorrente, nRitorno)

            ' The call list only moves to stage 0 when it opened successfully. Otherwise the form
            ' stays in whatever stage InitControls left it.
            If ApriElencoChiamate() Then
                SetStato(0)
            End If

            GctlSetRoules()

            ' In the IsBis layout the description bar is hidden and the button images are removed.
            ' The two navigation buttons get explicit arrow captions instead.
            If IsBis() Then
                tlbDescr.Visible = False
                cmdRicambi.Image = Nothing
                cmdRicambi.Text = oApp.Tr(Me, 130505742804648018, "-> RICAMBI/Prosegui")
                cmdDesAll.Image = Nothing
                cmdSelAll.Image = Nothing
                cmdFatturaChiamata.Image = Nothing
                cmdStampaChiamata.Image = Nothing
                cmdRicambiRitorna.Image = Nothing
                cmdRicambiRitorna.Text = oApp.Tr(Me, 130505742921083822, "<- Torna all'ATTIVITA'")
            End If

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSGCH2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Chiudi decides whether closing may go ahead. When it returns False the close is
            ' cancelled and the form stays open.
            If Not Chiudi() Then e.Cancel = True
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSGCH2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The call data control and its dataset are released once the form has closed. Any
            ' error during disposal is silently ignored.
            dcChia.Dispose()
            dsChia.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Public Overridable Sub tlbRecordNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordNuovo.ItemClick
        Try
            grvNnricambi.NTSNuovo("")
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbRecordSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordSalva.ItemClick
        Try
            NnricambiSalva()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbRecordCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordCancella.ItemClick
        Try

            ' A row with a nonzero ri_mmanno is refused and nothing is deleted. For example, a row
            ' with ri_mmanno 0 passes this check, and so does the case where no row is current.
            If Not grvNnricambi.NTSGetCurrentDataRow Is Nothing Then
                If NTSCInt(grvNnricambi.NTSGetCurrentDataRow.Item("ri_mmanno")) <> 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129877021865019531, _
                                        "Attenzione!" & vbCrLf & _
                                        "Il materiale che si vuole cancellare è stato scaricato o addebitato." & vbCrLf & _
                                        "Eliminazione riga NON possibile."))
                    Exit Sub
                End If
            End If

            ' The grid's delete step can be declined, in which case nothing is saved. When the row
            ' is removed, RicambiSalva(True) writes the change straight away.
            If grvNnricambi.NTSDeleteRigaCorrente(dcNnricambi, True, Nothing) = False Then
                Exit Sub
            End If
            oCleGchi.RicambiSalva(True)

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbRecordRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordRipristina.ItemClick
        Try
            ' The grid's Before/After pair brackets the entity's restore. The entity receives the
            ' data control's current position and filter, so it can restore the same row the grid
            ' shows.
            If Not grvNnricambi.NTSRipristinaRigaCorrenteBefore(dcNnricambi, True) Then Exit Sub

            oCleGchi.RicambiRipristina(dcNnricambi.Position, dcNnricambi.Filter)
            grvNnricambi.NTSRipristinaRigaCorrenteAfter()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim strRitorno As String = ""
        Dim dtZoomMatr As New DataTable
        Try
            ' This Exit Sub is inside the Try block, so the Finally block still clears and
            ' disposes dtZoomMatr.
            If NTSFindControlForZoom() Is Nothing Then Exit Sub
            Dim cleLocalPatb As New CLE__PATB
            'ZOOM DELLE MATRICOLE
            If grvNnricambi.Focused AndAlso _
            DirectCast(grvNnricambi, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedColumn.Name = "ri_matric" Then

                If Not grvNnricambi.NTSGetCurrentDataRow Is Nothing Then

                    ' ValCodiceDb checks the article code of the current row and fills dtZoomMatr.
                    ' Only then is Rows(0) read, and only articles with ar_gestmatr = "S" open the
                    ' serial-number zoom.
                    If oMenu.ValCodiceDb(NTSCStr(grvNnricambi.NTSGetCurrentDataRow.Item("ri_codart")), DittaCorrente, "ARTICO", "S", "", dtZoomMatr, "", "", "") Then
                        If NTSCStr(dtZoomMatr.Rows(0).Item("ar_gestmatr")) = "S" Then
                            ' The zoom parameter is a semicolon-separated string built from the
                            ' article, the warehouse, fixed tokens, a run of empty fields and
                            ' ar_ultfase repeated twice. The zoom reads it through
                            ' cleLocalPatb.strTipo.
                            strRitorno = "BNVEBOLL;" & _
                                        NTSCStr(grvNnricambi.NTSGetCurrentDataRow.Item("ri_codart")) & ";" & _
                                       NTSCStr(grvNnricambi.NTSGetCurrentDataRow.Item("ri_codmaga")) & _
                                       ";2;TTSTMATR;TTSTMATS;;;;;;;;;;;;;;" & NTSCStr(dtZoomMatr.Rows(0).Item("ar_ultfase")) & _
                                       ";" & NTSCStr(dtZoomMatr.Rows(0).Item("ar_ultfase")) & ";"
                            cleLocalPatb.strTipo = strRitorno
                            NTSZOOM.ZoomStrIn("ZOOMSCHEDEARTMATR", DittaCorrente, cleLocalPatb)

                            ' Only the first field of the zoom output is used. For example, an
                            ' output of "M123;X" writes "M123" both into the data row and into the
                            ' focused grid cell, so the grid shows the value at once.
                            If cleLocalPatb.strOut.Trim <> "" Then
                                grvNnricambi.NTSGetCurrentDataRow.Item("ri_matric") = cleLocalPatb.strOut.Split(";"c)(0)
                                DirectCast(grvNnricambi, DevExpress.XtraGrid.Views.Base.ColumnView).SetFocusedRowCellValue(ri_matric, cleLocalPatb.strOut.Split(";"c)(0))
                            End If
                        End If
                    End If
                End If
            Else
                ' Any focus other than the ri_matric column of the spare-parts grid falls back to
                ' the standard zoom of the focused control.
                NTSCallStandardZoom()
            End If

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtZoomMatr.Clear()
            dtZoomMatr.Dispose()
        End Try
    End Sub

    Public Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        Try
            oMenu.ReportImposta(Me)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try
            ' Help is opened by simulating the F1 key, so it shows the help of whichever control
            ' has focus.
            System.Windows.Forms.SendKeys.SendWait("{F1}")
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The custom cell drawing handler of the call grid draws nothing extra.
    ''' </summary>
    Public Overridable Sub grvChia_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvChia.CustomDrawCell
        Try

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvChia_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvChia.DoubleClick
        Try
            ' The null check is here because cmdEvadiChiamata_Click reads the current row directly
            ' without checking it. Double-clicking an empty grid therefore does nothing.
            If Me.grvChia.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            Me.cmdEvadiChiamata_Click(Me, Nothing)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvAttprevc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvAttprevc.DoubleClick
        Try
            ' Same guard as for the call grid, done before delegating to the activity button
            ' handler, which reads ap_codattp from the current row.
            If Me.grvAttprevc.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            Me.cmdEvadiAttprevc_Click(Me, Nothing)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAddebitaMateriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddebitaMateriali.Click
        Try
            ' Creates the document from the spare-part rows, using mode 2.
            CreaDocumentoDaRicambi(2)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both cancel buttons, this one and the spare-parts one below, run the same AnnullaTutto
    ''' routine.
    ''' </summary>
    Public Overridable Sub cmdAnnullaAttivita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnullaAttivita.Click
        Try
            AnnullaTutto()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnullaRicambi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnullaRicambi.Click
        Try
            AnnullaTutto()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdEvadiAttprevc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEvadiAttprevc.Click
        Try
            ' The chosen activity code is stored on the entity before EvadiAttivita runs, because
            ' that routine works from oCleGchi.nCodiceAttivita.
            oCleGchi.nCodiceAttivita = NTSCInt(grvAttprevc.NTSGetCurrentDataRow.Item("ap_codattp"))
            EvadiAttivita(True)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub cmdEvadiChiamata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEvadiChiamata.Click
        Try
            oCleGchi.nCodiceChiamata = NTSCInt(grvChia.NTSGetCurrentDataRow.Item("op_codchia"))
            ' When AttivitaDaSvolgere returns exactly 1, the single activity of the call is found
            ' and processed directly. Any other result opens the activity list and moves the form
            ' to stage 1 so the user can choose.
            Dim nRit As Integer = oCleGchi.AttivitaDaSvolgere(NTSCInt(grvChia.NTSGetCurrentDataRow.Item("op_codchia")))
            If nRit = 1 Then
                oCleGchi.nCodiceAttivita = oCleGchi.RitornaAttprevcDaChiamata(NTSCInt(grvChia.NTSGetCurrentDataRow.Item("op_codchia")))
                EvadiAttivita(True)
            Else
                ApriElencoAttprevc()
                SetStato(1)
            End If
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdLocalizzaEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLocalizzaEx.Click
        Dim cleGuis As New CLE__CLDP
        Dim dtPassaggio As New DataTable
        Dim Counter As Integer = 0
        Try
            ' A table named "ANAGRAFICHE" is built for the localisation form. It holds one row per
            ' distinct op_codlead, marked as selected, with type "L" and destination 0.
            dtPassaggio.Columns.Add("xx_sel", GetType(System.String))
            dtPassaggio.Columns.Add("xx_order", GetType(System.Int32))
            dtPassaggio.Columns.Add("xx_tipo", GetType(System.String))
            dtPassaggio.Columns.Add("xx_conto", GetType(System.Int32))
            dtPassaggio.Columns.Add("xx_coddest", GetType(System.Int32))
            dtPassaggio.TableName = "ANAGRAFICHE"

            ' Calls are visited in the same order as the data control's current sort, so xx_order
            ' follows what the user sees. For example, leads 10, 20, 10 give rows with order 1 and
            ' 2 only.
            Dim dr() As DataRow = dsChia.Tables("NNCHIAM").Select("", dcChia.Sort)
            For Each drrowOrdini As DataRow In dr
                If dtPassaggio.Select("xx_conto = " & drrowOrdini.Item("op_codlead").ToString).Length = 0 Then
                    Counter = Counter + 1
                    dtPassaggio.Rows.Add("S", Counter, "L", drrowOrdini.Item("op_codlead"), 0)
                End If
            Next
            cleGuis.ctlPar1 = dtPassaggio
            ' The table travels to the child form through cleGuis.ctlPar1. Whatever the child form
            ' returns is not read back.
            oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", cleGuis, "", True, True)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtPassaggio.Clear()
        End Try
    End Sub

    Public Overridable Sub cmdFatturaChiamata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFatturaChiamata.Click

        Dim bRestMateriale As Boolean = True
        Dim bFatturaAttconsc As Boolean = True
        Dim bFatturaNnricambi As Boolean = True

        Dim nConfermato As Integer = 0
        Dim nCodmod As Integer = 0
        Dim strNome As String
        Dim strCodmod As String
        Dim strNuosprogr As String

        Dim strTestoOriginale As String = tlbDescr.Caption
        strCodmod = ""
        strNome = ""
        strNuosprogr = ""

        Dim frmFatturaChiamata As FRMCSFATT = Nothing
        Dim cleCldpati As CLE__CLDP = Nothing

        Try

            'Lancio il salvataggio delle chiamate, che lancerà anche il salvataggio dell'attività
            If Not NnricambiSalva() Then
                Exit Sub
            End If
            If Not SalvaChiamata(0) Then
                Exit Sub
            End If

            'Le variabili byRef sono quelle di default e indicano qual'è l'elemento di saggeriti per la fatturazione
            If Not oCleGchi.TestPreGeneraFattura(bRestMateriale, bFatturaAttconsc, bFatturaNnricambi) Then
                Exit Sub
            End If

            frmFatturaChiamata = CType(NTSNewFormModal("FRMCSFATT"), FRMCSFATT)
            frmFatturaChiamata.Init(oMenu, Nothing, DittaCorrente, Nothing)
            frmFatturaChiamata.InitEntity(oCleGchi)

            frmFatturaChiamata.ckRestMateriale.Checked = bRestMateriale
            frmFatturaChiamata.ckFatturaAttconsc.Checked = bFatturaAttconsc
            frmFatturaChiamata.ckFatturaNnricambi.Checked = bFatturaNnricambi


            ' When spare parts are not proposed for invoicing, their checkbox is also locked so
            ' the user cannot tick it.
            If Not bFatturaNnricambi Then
                frmFatturaChiamata.ckFatturaNnricambi.Enabled = False
            End If


            frmFatturaChiamata.ShowDialog()
            If frmFatturaChiamata.bAnnullato Then Exit Sub

            ' Leaving every box unticked is reported as nothing to invoice. Activities are
            ' additionally required, so with activities unticked the process stops even when other
            ' boxes are ticked.
            If (Not frmFatturaChiamata.ckRestMateriale.Checked) And (Not frmFatturaChiamata.ckFatturaAttconsc.Checked) And (Not frmFatturaChiamata.ckFatturaNnricambi.Checked) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129878531288159551, _
                                        "Attenzione!" & vbCrLf & _
                                        "Non c'è nulla da fatturare." & vbCrLf & _
                                        "Operazione interrotta."))
                Exit Sub
            End If

            If Not frmFatturaChiamata.ckFatturaAttconsc.Checked Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129677413982148438, _
                                "Attenzione!" & vbCrLf & _
                                "Non è possibile utilizzare questa funzioanlità se non sono presenti attività da fatturare." & vbCrLf & _
                                "Operazione interrotta."))
                Exit Sub
            End If

            ' The wait cursor and the caption are set before the long-running child process
            ' starts. The Finally block restores both on every exit path.
            Me.Cursor = Cursors.WaitCursor
            tlbDescr.Caption = oApp.Tr(Me, 129972067005716590, "Operazione di fatturazione chiamata in corso...")
            Me.Refresh()


            ' The parameter string has fields separated by semicolons. It starts with "NUOV",
            ' followed by the type, nNuosAnno padded to four digits (7 becomes "0007"), the
            ' series, the call code and three S/N flags in checkbox order. For example, with only
            ' activities ticked the flags read "N;S;N".
            strNuosprogr = "NUOV;" & _
                           oCleGchi.strNuosTipork & ";" & _
                           NTSCInt(oCleGchi.nNuosAnno).ToString("0000") & ";" & _
                           oCleGchi.strNuosSerie & ";" & _
                           oCleGchi.lCodchia & ";" & _
                           IIf(frmFatturaChiamata.ckRestMateriale.Checked, "S", "N").ToString & ";" & _
                           IIf(frmFatturaChiamata.ckFatturaAttconsc.Checked, "S", "N").ToString & ";" & _
                           IIf(frmFatturaChiamata.ckFatturaNnricambi.Checked, "S", "N").ToString
            cleCldpati = New CLE__CLDP
            cleCldpati.strNomProg = "BNCSGCHI"
            cleCldpati.Ditta = DittaCorrente
            cleCldpati.dPar1 = 0
            cleCldpati.strParam = strNuosprogr


            ' The invoicing child program runs with cleCldpati and writes its results back into
            ' that same object, so its fields are read after the call returns.
            oMenu.RunChild("BSCSFICH", _
                           "CLSCSFICH", _
                           oApp.Tr(Me, 129676597050361328, "Fatturazione chiamate"), _
                           DittaCorrente, "", "", cleCldpati, "", True, True)

            strCodmod = cleCldpati.strPar1
            nConfermato = NTSCInt(cleCldpati.dPar2)
            strNome = cleCldpati.strPar2
            nCodmod = NTSCInt(cleCldpati.dPar1)

            ' A dPar1 of 0 means no document was produced. In that case the form only restores its
            ' UI, and the spare parts are neither reloaded nor printed.
            If nCodmod = 0 Then
                Me.Cursor = Cursors.Default
                tlbDescr.Caption = strTestoOriginale
                Me.Refresh()
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            tlbDescr.Caption = strTestoOriginale
            Me.Refresh()

            ' After a successful invoice the spare parts are reloaded, so the rows show the new
            ' document, and then the call print runs.
            ApriRicambi()
            cmdStampaChiamata_Click(Me, Nothing)

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The modal invoicing dialog is disposed on every path, including the early exits
            ' after it was shown.
            If Not frmFatturaChiamata Is Nothing Then
                frmFatturaChiamata.Dispose()
            End If
            frmFatturaChiamata = Nothing
            Me.Cursor = Cursors.Default
            tlbDescr.Caption = strTestoOriginale
            Me.Refresh()
        End Try
    End Sub

    Public Overridable Sub cmdNoteChiamata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNoteChiamata.Click
        Try
            ' strChiamante records which source the notes belong to, "NNCHIAM" here or "ATTPREVC"
            ' in the handler below, before switching to the notes stage 4.
            strChiamante = "NNCHIAM"
            SetStato(4)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdNoteAttprevc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNoteAttprevc.Click
        Try
            strChiamante = "ATTPREVC"
            SetStato(4)
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
