' The entity's commercial part: offers (TESTOFF/MOVOFF), invoicing pre-check, job orders (COMMESS),
' contracts (NNCONTRAS/NNRINNOVI), prepaid hours (NNPREPAG), leads and accounts, extension data (ANAEXT).
Partial Public Class CLECSGCHI
    ' Dialog FRMCSNUOF (raised as NUOVAOFFE:): nNuofTipo in (1 offer, 2 commitment, 3/4 DDT), the rest out.
    Public nNuofTipo As Integer
    Public nNuofAnno As Integer
    Public strNuofSerie As String = " "
    Public strNuofData As String = ""
    Public bNuofAnnullato As Boolean = True
    ' Dialog FRMCSDACO (also raised as NUOVODACO:).
    Public lDacoNumcontr As Integer
    Public bDacoAnnullato As Boolean = True
    ' True once the prepaid package (NUOVOPREP:) was proposed for the open call.
    Public bGiaChiestoIDPrepag As Boolean
    ' Dialog FRMCSVDLE: the lead shown.
    Public lVdleCodlead As Integer

    Private Const ComSqlOff As String = "SELECT td_anno, td_serie, td_numord, td_vers, td_codattp, td_codchia, td_codlead, td_datord, td_descr, td_flevas FROM testoff "

    ' Value of a column of a data-set row, Nothing when the table has no such column.
    Private Function ComVal(ByVal r As DataRow, ByVal strCol As String) As Object
        If r Is Nothing OrElse Not r.Table.Columns.Contains(strCol) Then Return Nothing
        If r.RowState = DataRowState.Deleted OrElse r.RowState = DataRowState.Detached Then Return Nothing
        Return r(strCol)
    End Function

    Private Function ComRows(ByVal strTable As String) As DataRow()
        If dsShared Is Nothing OrElse Not dsShared.Tables.Contains(strTable) Then Return New DataRow() {}
        Return dsShared.Tables(strTable).Select("", "", DataViewRowState.CurrentRows)
    End Function

    ' Puts dtt into ds (created when Nothing), replacing a table of the same name.
    Private Sub ComSetTable(ByRef ds As DataSet, ByVal dtt As DataTable)
        If ds Is Nothing Then ds = New DataSet
        If ds.Tables.Contains(dtt.TableName) Then ds.Tables.Remove(dtt.TableName)
        ds.Tables.Add(dtt)
    End Sub

    Private Function ComLeadChiamata() As Integer
        Dim r() As DataRow = ComRows("NNCHIAM")
        If r.Length = 0 Then Return 0
        Return NTSCInt(ComVal(r(0), "op_codlead"))
    End Function

    Private Function ComDataDb(ByVal strData As String) As Date
        Dim d As Date = Date.Today
        If NTSCStr(strData).Trim <> "" Then d = NTSCDate(strData)
        Return d
    End Function

#Region "Offerte"
    ''' <summary>Creates an offer from the call (lCodattp = 0: its activities not executed and without offer)
    ''' or from one planned activity; asks year/series/date (FRMCSNUOF) and links the activities. Returns its key.</summary>
    Public Overridable Function OffertaDaChiamata(ByVal lCodattp As Integer, ByRef lAnno As Integer, ByRef strSerie As String,
                                                  ByRef lNumord As Integer, ByRef lVers As Integer) As Boolean
        Dim lstAtt As New List(Of DataRow)
        For Each r As DataRow In ComRows("ATTPREVC")
            If lCodattp <> 0 AndAlso NTSCInt(r("ap_codattp")) <> lCodattp Then Continue For
            If lCodattp <> 0 AndAlso NTSCStr(r("ap_flevas")) = "S" Then
                oApp.MsgBoxErr("Non è possibile generare un'offerta in quanto l'attività numero " & lCodattp & " risulta eseguita.")
                Return False
            End If
            If lCodattp <> 0 AndAlso NTSCStr(ComVal(r, "ap_conferm")) <> "N" AndAlso NTSCStr(ComVal(r, "ap_conferm")) <> "" Then
                oApp.MsgBoxErr("All'attività da svolgere numero " & lCodattp & " è già stata agganciata un'offerta.")
                Return False
            End If
            If NTSCStr(r("ap_flevas")) = "S" Then Continue For
            If NTSCStr(ComVal(r, "ap_conferm")) <> "N" AndAlso NTSCStr(ComVal(r, "ap_conferm")) <> "" Then Continue For
            lstAtt.Add(r)
        Next
        If lstAtt.Count = 0 Then
            oApp.MsgBoxErr("Non esistono attività da svolgere, non eseguite e senza offerta, da cui generare un'offerta.")
            Return False
        End If

        nNuofTipo = 1
        bNuofAnnullato = True
        ThrowRemoteEvent("NUOVAOFFE:", "")
        If bNuofAnnullato Then Return False

        Dim rChia() As DataRow = ComRows("NNCHIAM")
        Dim strSer As String = If(NTSCStr(strNuofSerie) = "", " ", NTSCStr(strNuofSerie))
        DbBegin()
        Try
            lNumord = NTSCInt(DbScalar("SELECT MAX(td_numord) FROM testoff WHERE codditt = @p0 AND td_anno = @p1 AND td_serie = @p2",
                                       strDittaCorrente, nNuofAnno, strSer)) + 1
            lAnno = nNuofAnno : strSerie = strSer : lVers = 1
            DbExec("INSERT INTO testoff (codditt, td_numord, td_anno, td_serie, td_vers, td_datord, td_codlead, td_codchia, td_codattp, td_descr, td_flevas) " &
                   "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, 'N')",
                   strDittaCorrente, lNumord, lAnno, strSerie, lVers, ComDataDb(strNuofData), ComLeadChiamata(), lCodchia, lCodattp,
                   NTSCStr(If(rChia.Length > 0, ComVal(rChia(0), "op_oggetto"), "")))
            Dim nRiga As Integer = 0
            For Each rAtt As DataRow In lstAtt
                Dim lAtt As Integer = NTSCInt(rAtt("ap_codattp"))
                ComRigaOff(lNumord, lAnno, strSerie, lVers, nRiga, lAtt, " ", "", NTSCStr(ComVal(rAtt, "ap_oggetto")), 0, 0, 0)
                For Each r As DataRow In ComRows("ATTPREVCD")
                    If NTSCInt(ComVal(r, "apd_codattp")) <> lAtt Then Continue For
                    ComRigaOff(lNumord, lAnno, strSerie, lVers, nRiga, lAtt, NTSCStr(ComVal(r, "apd_tiporiga")), NTSCStr(ComVal(r, "apd_codart")),
                               NTSCStr(ComVal(rAtt, "ap_oggetto")), NTSCDec(ComVal(r, "apd_quantfa")), NTSCDec(ComVal(r, "apd_prezzofa")), NTSCDec(ComVal(r, "apd_valorefa")))
                Next
                For Each r As DataRow In ComRows("RICAMBI")
                    If NTSCInt(ComVal(r, "ri_codattp")) <> lAtt Then Continue For
                    ComRigaOff(lNumord, lAnno, strSerie, lVers, nRiga, lAtt, "R", NTSCStr(ComVal(r, "ri_codart")), NTSCStr(ComVal(r, "ri_descr")),
                               NTSCDec(ComVal(r, "ri_quantfa")), NTSCDec(ComVal(r, "ri_prezzofa")), NTSCDec(ComVal(r, "ri_valorefa")))
                Next
                DbExec("UPDATE attprevc SET ap_conferm = 'S' WHERE codditt = @p0 AND ap_codattp = @p1", strDittaCorrente, lAtt)
            Next
            DbCommit()
        Catch
            DbRollback()
            Throw
        End Try
        For Each rAtt As DataRow In lstAtt
            ComSetConferm(NTSCInt(rAtt("ap_codattp")), "S", Nothing)
        Next
        Return True
    End Function

    Private Sub ComRigaOff(ByVal lNumord As Integer, ByVal lAnno As Integer, ByVal strSerie As String, ByVal lVers As Integer, ByRef nRiga As Integer,
                           ByVal lCodattp As Integer, ByVal strTipo As String, ByVal strCodart As String, ByVal strDescr As String,
                           ByVal dQuant As Decimal, ByVal dPrezzo As Decimal, ByVal dValore As Decimal)
        nRiga += 1
        DbExec("INSERT INTO movoff (codditt, mo_numord, mo_anno, mo_serie, mo_vers, mo_riga, mo_codattp, mo_tiporiga, mo_codart, mo_descr, mo_quant, mo_prezzo, mo_valore) " &
               "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
               strDittaCorrente, lNumord, lAnno, strSerie, lVers, nRiga, lCodattp, strTipo, strCodart, strDescr, dQuant, dPrezzo, dValore)
    End Sub

    ' Writes ap_conferm (and ap_confermato when given) on the activity's rows in dsShared (ATTPREVC, ATTIVIT).
    Private Sub ComSetConferm(ByVal lCodattp As Integer, ByVal strConferm As String, ByVal strConfermato As String)
        For Each strTab As String In New String() {"ATTPREVC", "ATTIVIT"}
            For Each r As DataRow In ComRows(strTab)
                If NTSCInt(ComVal(r, "ap_codattp")) <> lCodattp Then Continue For
                Dim bUnchanged As Boolean = (r.RowState = DataRowState.Unchanged)
                If r.Table.Columns.Contains("ap_conferm") Then r("ap_conferm") = strConferm
                If strConfermato IsNot Nothing AndAlso r.Table.Columns.Contains("ap_confermato") Then r("ap_confermato") = strConfermato
                If bUnchanged Then r.AcceptChanges()
            Next
        Next
    End Sub

    ''' <summary>TESTOFF with the offer linked to the planned activity (through the header or its lines); lCodattp = 0: to the call.</summary>
    Public Overridable Sub GetOfferta(ByVal lCodattp As Integer, ByRef ds As DataSet)
        Dim dtt As DataTable
        If lCodattp = 0 Then
            dtt = DbTable("TESTOFF", ComSqlOff & "WHERE codditt = @p0 AND td_codchia = @p1 AND td_codchia <> 0 ORDER BY td_anno DESC, td_numord DESC, td_vers DESC",
                          strDittaCorrente, lCodchia)
        Else
            dtt = DbTable("TESTOFF", ComSqlOff & "WHERE codditt = @p0 AND (td_codattp = @p1 OR EXISTS (SELECT 1 FROM movoff WHERE movoff.codditt = testoff.codditt " &
                          "AND mo_anno = td_anno AND mo_serie = td_serie AND mo_numord = td_numord AND mo_vers = td_vers AND mo_codattp = @p1)) " &
                          "ORDER BY td_anno DESC, td_numord DESC, td_vers DESC", strDittaCorrente, lCodattp)
        End If
        ComSetTable(ds, dtt)
    End Sub

    ''' <summary>TESTOFF with the offers of the call's lead not linked to any call/activity.</summary>
    Public Overridable Sub GetOfferte(ByRef ds As DataSet)
        ComSetTable(ds, DbTable("TESTOFF", ComSqlOff & "WHERE codditt = @p0 AND td_codlead = @p1 AND td_codattp = 0 AND td_codchia = 0 " &
                                "ORDER BY td_anno DESC, td_numord DESC", strDittaCorrente, ComLeadChiamata()))
    End Sub

    ''' <summary>Query of the ZOOMTESTOFF zoom (@p0 = the company, @p1 = the lead in lContoCF, bound by the zoom): the lead's offers not linked to any call/activity.</summary>
    Public Overridable Function GetQueryOfferteDaAgganciare(ByVal lCodlead As Integer) As String
        Return ComSqlOff & "WHERE codditt = @p0 AND td_codlead = @p1" &
               " AND td_codattp = 0 AND td_codchia = 0 ORDER BY td_anno DESC, td_numord DESC"
    End Function

    ''' <summary>Links an existing offer to the planned activity (and the call) and marks the activity.</summary>
    Public Overridable Sub UpdateOfferta(ByVal lCodattp As Integer, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumord As Integer, ByVal lVers As Integer)
        DbBegin()
        Try
            DbExec("UPDATE testoff SET td_codattp = @p0, td_codchia = @p1 WHERE codditt = @p2 AND td_anno = @p3 AND td_serie = @p4 AND td_numord = @p5 AND td_vers = @p6",
                   lCodattp, lCodchia, strDittaCorrente, nAnno, strSerie, lNumord, lVers)
            DbExec("UPDATE attprevc SET ap_conferm = 'S' WHERE codditt = @p0 AND ap_codattp = @p1", strDittaCorrente, lCodattp)
            DbCommit()
        Catch
            DbRollback()
            Throw
        End Try
        ComSetConferm(lCodattp, "S", Nothing)
    End Sub

    ''' <summary>dtt = the lead's open offers (td_flevas = 'N').</summary>
    Public Overridable Function CheckOfferteAperte(ByVal lCodlead As Integer, ByRef dtt As DataTable) As Boolean
        dtt = DbTable("TESTOFF", ComSqlOff & "WHERE codditt = @p0 AND td_codlead = @p1 AND td_flevas = 'N' ORDER BY td_anno DESC, td_numord DESC",
                      strDittaCorrente, lCodlead)
        Return True
    End Function

    ''' <summary>After an offer was deleted: clears the offer link of the activity (0 = every linked activity of the call)
    ''' that no longer has an offer, in the database and in dsShared.</summary>
    Public Overridable Sub AggiornaAttivitaLegataOfferta(ByVal lCodattp As Integer)
        Dim lst As New List(Of Integer)
        If lCodattp <> 0 Then
            lst.Add(lCodattp)
        Else
            For Each r As DataRow In ComRows("ATTPREVC")
                If NTSCStr(ComVal(r, "ap_conferm")) <> "N" Then lst.Add(NTSCInt(r("ap_codattp")))
            Next
        End If
        For Each lAtt As Integer In lst
            Dim ds As DataSet = Nothing
            GetOfferta(lAtt, ds)
            If ds.Tables("TESTOFF").Rows.Count > 0 Then Continue For
            DbExec("UPDATE attprevc SET ap_conferm = 'N', ap_confermato = 'N' WHERE codditt = @p0 AND ap_codattp = @p1", strDittaCorrente, lAtt)
            ComSetConferm(lAtt, "N", "N")
        Next
    End Sub

    ''' <summary>Next job-order number of the company (COMMESS); 0 = none.</summary>
    Public Overridable Function GetNumCommeca(ByVal strDatchia As String) As Integer
        Return NTSCInt(DbScalar("SELECT MAX(co_commeca) FROM commess WHERE codditt = @p0", strDittaCorrente)) + 1
    End Function

    ''' <summary>Creates (or renames) the job order strCommeca for the lead.</summary>
    Public Overridable Sub GeneraCommessa(ByVal strCodlead As String, ByVal strCommeca As String)
        Dim lLead As Integer = NTSCInt(strCodlead)
        Dim lComm As Integer = NTSCInt(strCommeca)
        If lComm = 0 Then Return
        Dim dtt As DataTable = DbTable("LEADS", "SELECT le_descr1, le_conto FROM leads WHERE codditt = @p0 AND le_codlead = @p1", strDittaCorrente, lLead)
        Dim strDescr As String = "Commessa lead " & lLead
        Dim lConto As Integer = 0
        If dtt.Rows.Count > 0 Then
            If NTSCStr(dtt.Rows(0)("le_descr1")).Trim <> "" Then strDescr = NTSCStr(dtt.Rows(0)("le_descr1")).Trim
            lConto = NTSCInt(dtt.Rows(0)("le_conto"))
        End If
        If DbExec("UPDATE commess SET co_descr = @p0, co_codlead = @p1, co_conto = @p2 WHERE codditt = @p3 AND co_commeca = @p4",
                  strDescr, lLead, lConto, strDittaCorrente, lComm) = 0 Then
            DbExec("INSERT INTO commess (codditt, co_commeca, co_descr, co_codlead, co_conto, co_datini) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                   strDittaCorrente, lComm, strDescr, lLead, lConto, Date.Today)
        End If
    End Sub
#End Region

#Region "Fatturazione"
    ''' <summary>What the call can invoice: material to return to the customer (arrived, not returned), executed
    ''' activities not invoiced, chargeable spare parts not invoiced. False (with the message) when nothing is left
    ''' or the document type is not chosen (NUOVONUOS: sets strNuosTipork/nNuosAnno/strNuosSerie).</summary>
    Public Overridable Function TestPreGeneraFattura(ByRef bRestMat As Boolean, ByRef bFattAttconsc As Boolean, ByRef bFattNnricambi As Boolean) As Boolean
        Dim rChia() As DataRow = ComRows("NNCHIAM")
        bRestMat = rChia.Length > 0 AndAlso NTSCStr(ComVal(rChia(0), "op_arrmat")) = "S" AndAlso NTSCStr(ComVal(rChia(0), "op_restmat")) <> "S"
        bFattAttconsc = False
        For Each r As DataRow In ComRows("ATTCONSC")
            If NTSCStr(ComVal(r, "ac_fatturato")) <> "S" Then bFattAttconsc = True : Exit For
        Next
        bFattNnricambi = False
        For Each r As DataRow In ComRows("RICAMBI")
            If NTSCStr(ComVal(r, "ri_fatturato")) = "S" Then Continue For
            If NTSCDec(ComVal(r, "ri_quantfa")) = 0 AndAlso NTSCDec(ComVal(r, "ri_quant")) = 0 Then Continue For
            ' Covered by warranty, contract or prepaid package: nothing to charge.
            If "GFCAR".Contains(NTSCStr(ComVal(r, "ri_tipoadde")).Trim) AndAlso NTSCStr(ComVal(r, "ri_tipoadde")).Trim <> "" Then Continue For
            bFattNnricambi = True : Exit For
        Next
        If Not bRestMat AndAlso Not bFattAttconsc AndAlso Not bFattNnricambi Then
            oApp.MsgBoxInfo("Non c'è nulla da fatturare. Operazione interrotta")
            Return False
        End If
        ' Proposal for FRMCSNUOS (immediate invoice, this year); it clears the fields on cancel.
        strNuosTipork = "A" : nNuosAnno = Date.Today.Year : strNuosSerie = " "
        ThrowRemoteEvent("NUOVONUOS:", "")
        Return NTSCStr(strNuosTipork).Trim <> "" AndAlso nNuosAnno <> 0
    End Function
#End Region

#Region "Contratti e prepagati"
    ''' <summary>NNCONTRAS with the contract strNumcontr of the company (0 rows = unknown).</summary>
    Public Overridable Sub GetNnconstras(ByVal strNumcontr As String, ByRef ds As DataSet)
        ComSetTable(ds, DbTable("NNCONTRAS", "SELECT * FROM nncontras WHERE codditt = @p0 AND nnc_numcontr = @p1", strDittaCorrente, NTSCInt(strNumcontr)))
    End Sub

    ''' <summary>NNCONTRAS for contract lDacoNumcontr with contract type (TABNNTC) and SLA type (TABTSLA).</summary>
    Public Overridable Sub DacoGetNnconstras(ByRef ds As DataSet)
        ComSetTable(ds, DbTable("NNCONTRAS", "SELECT nncontras.*, tabnntc.tb_desnntc, tabnntc.tb_codtsla, tabnntc.tb_nntcnote, tabtsla.tb_destsla " &
                                "FROM nncontras LEFT JOIN tabnntc ON tabnntc.codditt = nncontras.codditt AND tabnntc.tb_codnntc = nncontras.nnc_codnntc " &
                                "LEFT JOIN tabtsla ON tabtsla.codditt = tabnntc.codditt AND tabtsla.tb_codtsla = tabnntc.tb_codtsla " &
                                "WHERE nncontras.codditt = @p0 AND nncontras.nnc_numcontr = @p1", strDittaCorrente, lDacoNumcontr))
    End Sub

    ''' <summary>Adds NNRINNOVI: the renewals of contract lDacoNumcontr, latest first.</summary>
    Public Overridable Sub DacoGetNnrinnovi(ByRef ds As DataSet)
        ComSetTable(ds, DbTable("NNRINNOVI", "SELECT * FROM nnrinnovi WHERE codditt = @p0 AND nnr_numcontr = @p1 ORDER BY nnr_datascad DESC, nnr_progr DESC",
                                strDittaCorrente, lDacoNumcontr))
    End Sub

    ''' <summary>NNPREPAG with the prepaid package lIdPrepag (0 rows = unknown).</summary>
    Public Overridable Sub GetNnprepag(ByVal lIdPrepag As Integer, ByRef ds As DataSet)
        ComSetTable(ds, DbTable("NNPREPAG", "SELECT * FROM nnprepag WHERE codditt = @p0 AND nnp_idprepag = @p1", strDittaCorrente, lIdPrepag))
    End Sub
#End Region

#Region "Lead e conti"
    ''' <summary>Lead of the account/destination (a lead of the account without destination when none matches); 0 = none.</summary>
    Public Overridable Function CercaLead(ByVal strTconto As String, ByVal nConto As Integer, ByVal nCoddest As Integer) As Integer
        If nConto = 0 Then Return 0
        Dim o As Object = DbScalar("SELECT le_codlead FROM leads WHERE codditt = @p0 AND le_conto = @p1 AND le_coddest = @p2 ORDER BY le_codlead LIMIT 1",
                                   strDittaCorrente, nConto, nCoddest)
        If o Is Nothing AndAlso nCoddest <> 0 Then
            o = DbScalar("SELECT le_codlead FROM leads WHERE codditt = @p0 AND le_conto = @p1 AND le_coddest = 0 ORDER BY le_codlead LIMIT 1", strDittaCorrente, nConto)
        End If
        Return NTSCInt(o)
    End Function

    ''' <summary>LEADS with the lead strCodlead.</summary>
    Public Overridable Sub GetLeads(ByVal strCodlead As String, ByRef ds As DataSet)
        ComSetTable(ds, DbTable("LEADS", "SELECT * FROM leads WHERE codditt = @p0 AND le_codlead = @p1", strDittaCorrente, NTSCInt(strCodlead)))
    End Sub

    ''' <summary>dttLeads = the leads of the serial row's account/destination (rl_conto, rl_coddest); True when found.</summary>
    Public Overridable Function RitornaLeads(ByVal drMatric As DataRow, ByRef dttLeads As DataTable) As Boolean
        Dim lLead As Integer = CercaLead("", NTSCInt(ComVal(drMatric, "rl_conto")), NTSCInt(ComVal(drMatric, "rl_coddest")))
        dttLeads = DbTable("LEADS", "SELECT * FROM leads WHERE codditt = @p0 AND le_codlead = @p1", strDittaCorrente, lLead)
        Return lLead <> 0 AndAlso dttLeads.Rows.Count > 0
    End Function

    ''' <summary>LEADS with the lead's customer account as an_conto (no row when it has none).</summary>
    Public Overridable Sub GetConto(ByVal strCodlead As String, ByRef ds As DataSet)
        ComSetTable(ds, DbTable("LEADS", "SELECT le_codlead, le_conto AS an_conto FROM leads WHERE codditt = @p0 AND le_codlead = @p1 AND le_conto <> 0",
                                strDittaCorrente, NTSCInt(strCodlead)))
    End Sub

    ''' <summary>Adds TABANAZ (company data, tb_escomp) to ds.</summary>
    Public Overridable Sub GetTabanaz(ByRef ds As DataSet)
        ComSetTable(ds, DbTable("TABANAZ", "SELECT * FROM tabanaz WHERE codditt = @p0", strDittaCorrente))
    End Sub

    ''' <summary>ANAEXT with the extension fields of lead lVdleCodlead (ax_tipo 'L').</summary>
    Public Overridable Sub GetAnaext(ByRef ds As DataSet)
        ComSetTable(ds, DbTable("ANAEXT", "SELECT * FROM anaext WHERE codditt = @p0 AND ax_tipo = 'L' AND ax_chiave = @p1 ORDER BY ax_campo",
                                strDittaCorrente, lVdleCodlead.ToString))
    End Sub
#End Region
End Class
