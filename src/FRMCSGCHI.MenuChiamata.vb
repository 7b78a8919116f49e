' Toolbar handlers for the service-call form. Each one checks the current record, builds a
' delimited parameter string from the form's editors and passes it to another program through
' oMenu.RunChild, a zoom, or a modal dialog that shares the oCleGchi entity. Several handlers
' first exit silently when oCleGchi.nStato is Cancellato, then validate the article, serial, lead,
' contract or prepaid field and show a translated error before stopping. Invoicing saves the
' record first, reads the child program's results back from a CLE__CLDP object, reopens the record
' and then opens the generated document. Every handler sends exceptions to GestError, so failures
' are logged and reported instead of propagating.
#Region "Imports"
Imports System.Drawing
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Utils
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__EVNT
Imports SytaVan.CLE__MENU
'-------------------------
Imports SytaVan.CLE__CHIL
Imports SytaVan.CLE__STD
Imports BasicFrameWork
Imports SytaVan.CLN__INFO
Imports SytaVan.CLE__SPDB
Imports SytaVan.CLE__STATO
Imports SytaVan.CLE__DOCU
Imports SytaVan.CLE__ANAG
Imports SytaVan.CLS__LOGIC
Imports SytaVan.CLE__BASE
Imports SytaVan.CLE__PATB
#End Region

Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

#Region "Eventi Menu Toolbar"
    Public Overridable Sub tlbApriDistintaBase_ItemClick(ByVal sender As System.Object, _
                                              ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                              Handles tlbApriDistintaBase.ItemClick
        ' Filled by the second ValCodiceDb call with the ARTICO row, whose first row is read for
        ' ar_coddb.
        Dim dt As DataTable = New DataTable
        Dim Param As String = ""
        Dim ApriDis As Boolean
        Dim Errore As String
        Try
            ' A deleted record has nothing to open, so the handler leaves without a message.
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub
            If Trim(edOp_codart.Text) = "" Then Exit Sub

            ' ApriDis becomes True only when the article passes the DISTBAS lookup and its ARTICO
            ' row has a non-empty ar_coddb. The first lookup passes Nothing, so it only validates.
            ' The second fills dt so row 0 can be read.
            ApriDis = False
            If oMenu.ValCodiceDb(edOp_codart.Text, DittaCorrente, "DISTBAS", "N", "", Nothing, "", "", "") Then
                If oMenu.ValCodiceDb(edOp_codart.Text, DittaCorrente, "ARTICO", "S", "", dt, "", "", "") Then
                    If NTSCStr(dt.Rows(0).Item("ar_coddb")) <> "" Then ApriDis = True
                End If
            End If

            ' Any failed check above ends here with one message, whether the DISTBAS lookup, the
            ' ARTICO lookup or the ar_coddb test failed.
            If Not ApriDis Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129642008141640625, "Attenzione!" & vbCrLf & _
                                       "Non esiste una Distinta Base associata al modello corrente." & vbCrLf & _
                                       "Apertuta Distinta Base non possibile."))
                Exit Sub
            End If

            ' Comma-separated after the "APRI;" prefix. The article is space-padded and cut to
            ' CodartMaxLen, so longer codes are truncated. Then come the date text and the commeca
            ' left-padded with zeros to 9 digits, plus nine zeros. Example: commeca "123" gives
            ' "000000000123", and Right 9 gives "000000123". An empty commeca gives "000000000".
            Param = "APRI;" & _
                    Strings.Left(edOp_codart.Text & "".PadLeft(CodartMaxLen, " "c), CodartMaxLen) & "," & _
                    edOp_datchia.Text & "," & _
                    Strings.Right("".PadLeft(9, "0"c) & NTSCStr(edOp_commeca.Text), 9) & "," & _
                    "".PadLeft(9, "0"c)
            ' Opens the bill-of-materials program with the packed parameter string and no entity
            ' object.
            oMenu.RunChild("BSDBDIBA", "CLSDBDIBA", "", DittaCorrente, "", "", Nothing, Param, True, True)

        Catch Ex As Exception
            ' GestError logs the exception and reports it; the returned text is not used further.
            Errore = GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    '-------------------------------------------------------------
    ' Ingresso Materiale in Riparazione
    '-------------------------------------------------------------
    Public Overridable Sub tlbArrivoMat_ItemClick(ByVal sender As System.Object, _
                                       ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                       Handles tlbArrivoMat.ItemClick
        Dim Errore As String
        ' The work happens in ArrivoMat; this handler only adds the shared error handling.
        Try
            ArrivoMat()

        Catch Ex As Exception
            Errore = GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Invoicing flow. Save the call, run the pre-check, let the user pick options in FRMCSFATT,
    ''' run the invoicing program, and open the resulting document when one was generated.
    ''' </summary>
    Public Overridable Sub tlbFatturaChiamata_ItemClick(ByVal sender As System.Object,
                                            ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbFatturaChiamata.ItemClick
        Dim Errore As String
        Dim strParam As String = ""
        Dim oFrmFatt As FRMCSFATT = Nothing
        ' All three flags start True and go to TestPreGeneraFattura. Their values afterwards
        ' become the initial states of the dialog's checkboxes.
        Dim bRestMmaps As Boolean = True
        Dim bFattAttCons As Boolean = True
        Dim bFattNnRica As Boolean = True
        ' Carries input to the invoicing program and brings back the generated document's keys in
        ' strPar1, dPar1, strPar2 and dPar2.
        Dim oCleDocu As CLE__CLDP = Nothing
        Dim strPar1 As String = ""
        Dim dPar1 As Integer = 0
        Dim strPar2 As String = ""
        Dim dPar2 As Integer = 0
        Try
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub
            ' The Finally block restores the default cursor on every exit path, including the
            ' early Exit Sub lines.
            Me.Cursor = Cursors.WaitCursor

            ' Invoicing must work on the saved record, so a failed save stops everything before
            ' the pre-check.
            If Not Salva(True) Then Exit Sub
            If Not oCleGchi.TestPreGeneraFattura(bRestMmaps, bFattAttCons, bFattNnRica) Then Exit Sub

            oFrmFatt = CType(NTSNewFormModal("FRMCSFATT"), FRMCSFATT)
            oFrmFatt.Init(oMenu, Nothing, DittaCorrente, Nothing)
            oFrmFatt.InitEntity(oCleGchi)
            'memorizza gli elementi
            oFrmFatt.ckRestMateriale.Checked = bRestMmaps
            oFrmFatt.ckFatturaAttconsc.Checked = bFattAttCons
            oFrmFatt.ckFatturaNnricambi.Checked = bFattNnRica
            ' When the pre-check reports no non-spare-part items, the checkbox is locked unchecked
            ' so the user cannot turn it back on.
            If bFattNnRica = False Then oFrmFatt.ckFatturaNnricambi.Enabled = False
            oFrmFatt.ShowDialog()
            ' The user closed the dialog without confirming; nothing is generated.
            If oFrmFatt.bAnnullato Then Exit Sub

            ' With all three options cleared there is nothing to invoice.
            If oFrmFatt.ckRestMateriale.Checked = False And _
               oFrmFatt.ckFatturaAttconsc.Checked = False And _
               oFrmFatt.ckFatturaNnricambi.Checked = False Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129677207032343750, _
                                        "Non c'è nulla da fatturare. Operazione interrotta"))
                Exit Sub
            End If

            ' Checked separately because the activities option is required even when the other two
            ' are ticked.
            If oFrmFatt.ckFatturaAttconsc.Checked = False Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129677413982148438, _
                                        "Non è possibile utilizzare questa funzionalità se non sono presenti " & _
                                        "attività da fatturare. Operazione interrotta"))
                Exit Sub
            End If

            ' Set again because the modal dialog has just returned control.
            Me.Cursor = Cursors.WaitCursor

            ' Semicolon-separated: document type, year as four digits, series, call code and three
            ' S/N flags in the dialog's checkbox order. Example: call code 42 with material and
            ' activities ticked and spare parts cleared ends with ";42;S;S;N".
            strParam = "NUOV;" & oCleGchi.strNuosTipork & ";" & _
                                 NTSCInt(oCleGchi.nNuosAnno).ToString("0000") & ";" & _
                                 oCleGchi.strNuosSerie & ";" & _
                                 oCleGchi.lCodchia & ";" & _
                                 IIf(oFrmFatt.ckRestMateriale.Checked, "S", "N").ToString & ";" & _
                                 IIf(oFrmFatt.ckFatturaAttconsc.Checked, "S", "N").ToString & ";" & _
                                 IIf(oFrmFatt.ckFatturaNnricambi.Checked, "S", "N").ToString
            ' dPar1 is reset to 0 before the call, so a nonzero value afterwards shows the
            ' invoicing program produced a document. When dPar1 stays 0 the handler exits without
            ' reopening anything.
            oCleDocu = New CLE__CLDP
            oCleDocu.strNomProg = "BNCSGCHI"
            oCleDocu.Ditta = DittaCorrente
            oCleDocu.dPar1 = 0
            oCleDocu.strParam = strParam
            oMenu.RunChild("BSCSFICH", "CLSCSFICH", oApp.Tr(Me, 129676597050361328, _
                                   "Fatturazione chiamate"), DittaCorrente, _
                                   "", "", oCleDocu, "", True, True)
            ' Read back after RunChild returns. The values are used only when dPar1 is nonzero,
            ' and they form the key of the document to open.
            strPar1 = oCleDocu.strPar1
            dPar1 = NTSCInt(oCleDocu.dPar1)
            strPar2 = oCleDocu.strPar2
            dPar2 = NTSCInt(oCleDocu.dPar2)

            'Vedo se è stato generato il DDT
            If dPar1 = 0 Then Exit Sub

            ' Reloads the call in edit mode so the form shows what the invoicing program changed.
            oCleGchi.strEditMode = "M"
            Apri(oCleGchi.strEditMode)

            ' Returns to the first tab after the reload.
            tsGchi.SelectedTabPageIndex = 0

            ' Example: strPar1 "A", dPar2 2, strPar2 "X", dPar1 15 give
            ' "APRI;A;0002;X;000000015;". The trailing semicolon is part of the format.
            strParam = "APRI;" & _
                       strPar1 & ";" & _
                       dPar2.ToString("0000") & ";" & _
                       strPar2 & ";" & _
                       dPar1.ToString("000000000") & ";"

            ' Opens the document management program on the document just generated.
            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129676563696650390, _
                                   "Gestione Documenti"), DittaCorrente, _
                                   "", "", Nothing, strParam, True, True)

        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The modal invoicing dialog is disposed here whether the flow finished, exited early
            ' or failed.
            If oFrmFatt IsNot Nothing Then oFrmFatt.Dispose() : oFrmFatt = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------------
    ' Uscita Materiale in Riparazione
    '-------------------------------------------------------------
    Public Overridable Sub tlbRestituzioneMat_ItemClick(ByVal sender As System.Object, _
                                             ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                             Handles tlbRestituzioneMat.ItemClick
        Dim Errore As String
        Try
            ' Delegates to RestituzioneMat; only the error handling lives here.
            RestituzioneMat()
        Catch Ex As Exception
            Errore = GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '-------------------------------------------------------------
    ' Richiama la gestione degli ole collegati a questo record
    '-------------------------------------------------------------
    Public Overridable Sub tlbOle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOle.ItemClick
        Dim dt As New DataTable
        Dim Errore As String
        Dim strSql As String
        Dim Conto As Integer
        Try
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub

            ' Conto stays 0 unless the lead code is positive and LEADS returns a row. And does not
            ' short-circuit, so the LEADS lookup runs even when the lead code is zero.
            Conto = 0
            If NTSCInt(edOp_codlead.Text) > 0 And oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then Conto = NTSCInt(dt.Rows(0).Item("LE_CONTO"))

            ' Fields are separated by § rather than semicolons. Example: LE_CONTO 3001, lead "15",
            ' call 42 give "APRI§Y§0§3001§15§42".
            strSql = "APRI§Y§0§" & CStr(Conto) & "§" & edOp_codlead.Text & "§" & CStr(oCleGchi.lCodchia)
            ' Opens the OLE-object manager for this call and lead.
            oMenu.RunChild("BS__AOLE", "CLS__AOLE", oApp.Tr(Me, 129482975353850908, "Oggetti ole"), DittaCorrente, "", "", Nothing, strSql, True, True)
        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '----------------------------------------------------------------------------
    ' Evento che gestisce la rilevazione contatori cassette e gruppi fotocopiatori
    '----------------------------------------------------------------------------
    Public Overridable Sub tlbContatori_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContatori.ItemClick
        Dim Errore As String
        Dim oCleMain As CLE__CLDP
        Dim Conto As Integer
        Dim dt As New DataTable

        Try
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub

            ' Counter reading needs both an article and a serial number, and each missing one gets
            ' its own message.
            If Trim(edOp_codart.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482981707043359, _
                                        "Attenzione!" & vbCrLf & _
                                        "Non è stato indicato un articolo valido." & vbCrLf & _
                                        "Rilevazione contatori non possibile."))
                Exit Sub
            End If

            If Trim(edOp_matric1.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482981683773880, _
                                        "Attenzione!" & vbCrLf & _
                                        "Non è stata indicata una matricola valida." & vbCrLf & _
                                        "Rilevazione contatori non possibile."))
                Exit Sub
            End If
            Conto = 0
            ' Same lead-to-account lookup as the OLE handler; Conto is 0 without a valid lead.
            If NTSCInt(edOp_codlead.Text) > 0 And oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", dt, "", "", "") Then Conto = NTSCInt(dt.Rows(0).Item("LE_CONTO"))

            oCleMain = New CLE__CLDP
            With oCleMain
                ' Semicolon-terminated fields: the article padded or cut to CodartMaxLen, the
                ' serial padded or cut to 30, and the account zero-padded to 9. Example: Conto
                ' 3001 becomes "000003001".
                .strParam = "APRI;" & _
                            Strings.Left(edOp_codart.Text & "".PadLeft(CodartMaxLen, " "c), CodartMaxLen) & ";" & _
                            Strings.Left(edOp_matric1.Text & "".PadLeft(30, " "c), 30) & ";" & _
                            Strings.Right("".PadLeft(9, "0"c) & CStr(Conto), 9) & ";"
            End With
            ' The parameters travel in oCleMain.strParam, not in the separate string argument,
            ' which is left empty here.
            oMenu.RunChild("SytaVan", "FRMCSRILC", "", DittaCorrente, "", "BNCSRILC", oCleMain, "", True, True)

        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    Public Overridable Sub tlbSkype_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbSkype.ItemClick
        Dim oMainCle As New CLE__CLDP
        Dim Errore As String
        Try
            ' Without a lead code there is no contact to open, so the handler exits silently.
            If NTSCInt(edOp_codlead.Text) = 0 Then Exit Sub

            ' The form receives the marker "L" in strPar1 and the lead code in dPar1 through the
            ' CLE__CLDP object.
            oMainCle.strPar1 = "L"
            oMainCle.dPar1 = NTSCInt(edOp_codlead.Text)

            ' Unlike the other RunChild calls here, the ninth argument is False.
            oMenu.RunChild("SytaVan", "FRM__SKYP", "", DittaCorrente, "", "BN__SKYP", oMainCle, "", False, True)

        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    '-------------------------------------------------------------
    ' Dati matricola garanzia
    '-------------------------------------------------------------
    Public Overridable Sub tlbDatiMatricola_ItemClick(ByVal sender As System.Object, _
                                           ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                           Handles tlbDatiMatricola.ItemClick
        Dim Errore As String
        Dim FrmVeVdmg As FRMCSVDMG = Nothing
        Dim oMainCle As New CLE__CLDP

        Try
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub

            If Trim(edOp_codart.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482990291607058, "Indicare un articolo valido prima di passare alla" & vbCrLf & _
                                            "visualizzazione dati matricola/garanzia."))
                Exit Sub
            End If
            ' Both the article and the serial are required, because the dialog shows data for that
            ' article and serial pair.
            If Trim(edOp_matric1.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482990270523973, "Indicare una matricola valida prima di passare alla" & vbCrLf & _
                                            "visualizzazione dati matricola/garanzia."))
                Exit Sub
            End If

            ' FRMCSVDMG receives oCleGchi through InitEntity, so these fields are set on the
            ' shared entity before the dialog is created.
            oCleGchi.strVdmgCodart = edOp_codart.Text
            oCleGchi.strVdmgMatric = edOp_matric1.Text

            FrmVeVdmg = CType(NTSNewFormModal("FRMCSVDMG"), FRMCSVDMG)
            FrmVeVdmg.Init(oMenu, oMainCle, DittaCorrente, Nothing)
            FrmVeVdmg.InitEntity(oCleGchi)
            FrmVeVdmg.ShowDialog()

        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Disposes the modal dialog on every path, including after an exception.
            If FrmVeVdmg IsNot Nothing Then FrmVeVdmg.Dispose() : FrmVeVdmg = Nothing
        End Try
    End Sub
    '-------------------------------------------------------------
    ' Richiama la procedura di storia movimenti sulla matricola
    '-------------------------------------------------------------
    Public Overridable Sub tlbStoriaMov_ItemClick(ByVal sender As System.Object, _
                                       ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStoriaMov.ItemClick

        Dim oZoom As New CLE__PATB

        Dim strTipo As String
        Dim Errore As String
        Try
            If oCleGchi.nStato = NTSCostanti.SaveStato.Cancellato Then Exit Sub

            If Trim(edOp_codart.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482993052554167, "Indicare un articolo valido prima di passare alla" & vbCrLf & _
                                            "visualizzazione storia movimenti di magazzino."))
                Exit Sub
            End If
            If Trim(edOp_matric1.Text) = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129482993028660004, "Indicare una matricola valida prima di passare alla" & vbCrLf & _
                                            "visualizzazione storia movimenti di magazzino."))
                Exit Sub
            End If

            ' Builds the zoom filter as semicolon-separated from/to pairs. Article and serial use
            ' the same value for both ends, so results are limited to this article and serial.
            ' Dates, registration numbers, commeca and the other ranges are left wide open. The
            ' leading BNMGSCHE field comes first.
            strTipo = "BNMGSCHE;"
            strTipo = strTipo & ";"                                              'Conto
            strTipo = strTipo & ";"                                              'Documento
            strTipo = strTipo & IntSetDate("01/01/1900") & ";"                   'Dadata
            strTipo = strTipo & IntSetDate("31/12/2099") & ";"                   'Adata
            strTipo = strTipo & 0 & ";"                                          'Danumreg
            strTipo = strTipo & 9999 & ";"                                       'Anumreg
            strTipo = strTipo & edOp_codart.Text & ";"                           'Dacodart
            strTipo = strTipo & edOp_codart.Text & ";"                           'Acodart
            strTipo = strTipo & 0 & ";"                                          'Dacommeca
            strTipo = strTipo & 999999999 & ";"                                  'Acommeca
            strTipo = strTipo & edOp_matric1.Text & ";"                          'Damatric
            strTipo = strTipo & edOp_matric1.Text & ";"                          'Amatric
            strTipo = strTipo & 0 & ";"                                          'Danumord
            strTipo = strTipo & 0 & ";"                                          'Anumord
            strTipo = strTipo & 0 & ";"                                          'Danumsubord
            strTipo = strTipo & 0 & ";"                                          'Anumsubord
            strTipo = strTipo & "TTSTMATR;"                                      'Daumis1
            strTipo = strTipo & "TTSTMATS;"                                      'Aumis1
            strTipo = strTipo & 0 & ";"                                          'Dumis1
            strTipo = strTipo & 9999 & ";"                                       'Aumis1
            strTipo = strTipo & 0 & ";"                                          'Davmag
            strTipo = strTipo & 999 & ";"                                        'Avmag
            strTipo = strTipo & ""
            ' The zoom reads its filter from oZoom.strTipo.
            oZoom.strTipo = strTipo

            ' Opens the serial-number movement history zoom with the packed filter.
            NTSZOOM.ZoomStrIn("ZOOMSCHEDEARTMATR", DittaCorrente, oZoom)

        Catch ex As Exception
            Errore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub tlbDatiContratto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
            Handles tlbDatiContratto.ItemClick
        Dim ds As DataSet = Nothing
        Dim FrmDaCo As FRMCSDACO = Nothing
        Dim oMainCle As New CLE__CLDP
        Try
            ' A contract number that converts to 0 is treated as missing.
            If NTSCInt(edOp_numcontr.Text) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129483000137563924, "Attenzione!" & vbCrLf & _
                    "Indicare un numero di contratto valido," & vbCrLf & _
                    "prima di passare alla visualizzazione dei dati relativi."))
                Exit Sub
            End If

            ' GetNnconstras fills ds. An empty NNCONTRAS table means the number does not exist, so
            ' the dialog is not opened.
            oCleGchi.GetNnconstras(edOp_numcontr.Text, ds)
            If ds.Tables("NNCONTRAS").Rows.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129483000408989122, "Numero contratto inesistente."))
                Exit Sub
            End If

            ' The dialog gets the contract number through the shared entity, so it is stored
            ' before InitEntity.
            oCleGchi.lDacoNumcontr = NTSCInt(edOp_numcontr.Text)

            FrmDaCo = CType(NTSNewFormModal("FRMCSDACO"), FRMCSDACO)
            FrmDaCo.Init(oMenu, oMainCle, DittaCorrente, Nothing)
            FrmDaCo.InitEntity(oCleGchi)
            FrmDaCo.ShowDialog()
        Catch ex As Exception
            ' The message text is discarded; GestError has already logged and reported the error.
            Dim ErrStr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If FrmDaCo IsNot Nothing Then FrmDaCo.Dispose() : FrmDaCo = Nothing
        End Try
    End Sub

    Public Overridable Sub tlbDatiPrepagato_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbDatiPrepagato.ItemClick
        Dim ds As DataSet = Nothing
        Dim lIdPrepag As Integer
        Try
            ' The prepaid ID comes from the editor on the second tab (index 1) when that tab is
            ' selected, and otherwise from the one on the first tab.
            If tsGchi.SelectedTabPageIndex = 1 Then
                lIdPrepag = NTSCInt(edAp_idprepag.Text)
            Else
                lIdPrepag = NTSCInt(edOp_idprepag.Text)
            End If

            If NTSCInt(lIdPrepag) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129483046149191523, "Attenzione!" & vbCrLf & _
                    "Indicare un ID prepagato valido," & vbCrLf & _
                    "prima di passare alla visualizzazione dei dati relativi."))
                Exit Sub
            End If

            ' An ID that converts to a nonzero number but has no NNPREPAG row is rejected here.
            oCleGchi.GetNnprepag(lIdPrepag, ds)
            If ds.Tables("NNPREPAG").Rows.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129483048860027599, "ID prepagato inesistente."))
                Exit Sub
            End If

            ' Zero-pads the ID to 9 digits. Example: 57 gives "APRI;000000057;".
            Dim strParamLocal As String = "APRI;" & Strings.Right("".PadLeft(9, "0"c) & lIdPrepag, 9) & ";"
            oMenu.RunChild("BSCSPREP", "CLSCSPREP", oApp.Tr(Me, 129483049903547442, "Gestione prepagati monte-ore"), DittaCorrente, _
                           "", "", Nothing, strParamLocal, True, True)
        Catch ex As Exception
            Dim ErrStr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

End Class
