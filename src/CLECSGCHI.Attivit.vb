' The entity CLECSGCHI, part 2: planned activities (ATTPREVC / ATTPREVCD), executed activities (ATTCONSC and their
' lines ATTCONSCD), the edit buffers ATTIVIT (one row) / ATTIVITD, the operator calendars and the print queries.
Partial Public Class CLECSGCHI

#Region " Campi "
    Public bAttivitHasChanges As Boolean = False
    Public bInSalvataggioAttività As Boolean = False
    Public nCodiceAttivita As Integer = 0

    ' FRMCSDAAP hand-off (proposed activity type and subject)
    Public nDaapCodtaco As Integer = 0
    Public strDaapOggetto As String = ""
    Public bDaapAnnullato As Boolean = False

    ' FRMCSASAT hand-off: calendar slots {data, oriniz, qtaore} (the dialog empties and fills it), operator, start date, year
    Public dttAsatDate As DataTable = AttTabella("ASATDATE", "data:D oriniz:N qtaore:N")
    Public lAsatOpinc As Integer = 0
    Public strAsatDatini As String = ""
    Public nAsatAnno As Integer = 0
    Public bAsatAnnullato As Boolean = False

    Private bAttInterno As Boolean = False      ' the entity itself is writing: no column rules, no change flag
    Private bAttNuova As Boolean = False        ' the ATTIVIT row is not in the database yet
    Private lAttdCodattp As Integer = 0         ' activity whose lines ATTIVITD holds

    ' Column lists "name:type" (I integer, N decimal, S text, F flag S/N, D date) of the tables and data-set tables
    Private Shared ReadOnly SPEC_AP As String = "codditt:S ap_codattp:I ap_codchia:I ap_dataprev:D ap_oraprev:N ap_codtchi:I " & _
        "ap_oggetto:S ap_codtaco:I ap_opinc:I " & AttOpinc("ap") & " ap_luogo:S ap_persona:S ap_note:S ap_seqgiro:I ap_idprepag:I " & _
        "ap_flevas:F ap_conferm:F ap_confermato:F"
    Private Shared ReadOnly SPEC_AC As String = "codditt:S ac_codattc:I ac_codattp:I ac_codchia:I ac_dataesec:D ac_oraesec:N ac_opinc:I " & _
        AttOpinc("ac") & " ac_note:S ac_fatturato:F"
    Private Const SPEC_APD As String = "codditt:S apd_codattp:I apd_riga:I apd_tiporiga:S apd_tipoadde:S apd_quant:N apd_quantfa:N " & _
        "apd_prezzo:N apd_prezzofa:N apd_valore:N apd_valorefa:N apd_contoca:I apd_codlavo:I apd_codart:S"
    Private Const SPEC_ACD As String = "codditt:S acd_codattc:I acd_codattp:I acd_riga:I acd_rigap:I acd_tiporiga:S acd_tipoadde:S " & _
        "acd_quant:N acd_quantfa:N acd_prezzo:N acd_prezzofa:N acd_valore:N acd_valorefa:N acd_paprogr:I"
    Private Const SPEC_XXATT As String = "xx_oraprev:N xx_codtchi:S xx_codtaco:S xx_apopinc:S xx_oraesec:N xx_acopinc:S xx_prevcons:S"
    Private Const SPEC_XXATTD As String = "xx_quant:N xx_quantfa:N xxx_quant:N xxx_quantfa:N xx_apdcontoca:S xx_apdcodlavo:S xx_apdcodart:S"

    ' Detail line rules: shown quantity (hh.mm on 'O' lines), stored quantity, price, value, line type
    Private Shared ReadOnly aAttdCalc(,) As String = { _
        {"xx_quant", "apd_quant", "apd_prezzo", "apd_valore", "apd_tiporiga"}, _
        {"xx_quantfa", "apd_quantfa", "apd_prezzofa", "apd_valorefa", "apd_tiporiga"}, _
        {"xxx_quant", "acd_quant", "acd_prezzo", "acd_valore", "acd_tiporiga"}, _
        {"xxx_quantfa", "acd_quantfa", "acd_prezzofa", "acd_valorefa", "acd_tiporiga"}}

    Private Const SQL_ATT_ORG As String = "SELECT TRIM(og_descont || ' ' || og_descont2) FROM organig WHERE codditt = @p0 AND og_codorga = @p1"
    Private Const SQL_ATT_TCHI As String = "SELECT tb_destchi FROM tabtchi WHERE codditt = @p0 AND tb_codtchi = @p1"
    Private Const SQL_ATT_TACO As String = "SELECT tb_destaco FROM tabtaco WHERE codditt = @p0 AND tb_codtaco = @p1"
    Private Const SQL_ATT_PREVCONS As String = "SELECT tb_prevcons FROM tabtaco WHERE codditt = @p0 AND tb_codtaco = @p1"
    Private Const SQL_ATT_ART As String = "SELECT ar_descr FROM artico WHERE codditt = @p0 AND ar_codart = @p1"
    Private Const SQL_ATT_ALIQ As String = "SELECT tb_aliq FROM tabciva WHERE codditt = @p0 AND tb_codciva = @p1"
#End Region

#Region " Hook della chiamata "
    ''' <summary>Puts the call's ATTPREVC, ATTPREVCD, ATTCONSC and the empty ATTIVIT / ATTIVITD into dsShared (lCodchia; 0 = new call).</summary>
    Friend Sub ApriDettagliAttivita()
        Dim dtt As DataTable
        ' rows left with call 0 by a new call never saved would otherwise join the next new call on its save
        If lCodchia = 0 Then CancellaDettagliAttivita()

        dtt = AttTabella("ATTPREVC", SPEC_AP, "xx_apopinc:S")
        AttCarica(dtt, DbTable("ATTPREVC", "SELECT * FROM attprevc WHERE codditt = @p0 AND ap_codchia = @p1 ORDER BY ap_codattp", strDittaCorrente, lCodchia))
        For Each dtr As DataRow In dtt.Rows
            dtr!xx_apopinc = AttDescr(SQL_ATT_ORG, dtr!ap_opinc)
        Next
        AttMetti(dtt)

        dtt = AttTabella("ATTPREVCD", SPEC_APD, "xx_quant:N xx_quantfa:N")
        AttCarica(dtt, DbTable("ATTPREVCD", "SELECT d.* FROM attprevcd d JOIN attprevc p ON p.codditt = d.codditt AND p.ap_codattp = d.apd_codattp " & _
                               "WHERE p.codditt = @p0 AND p.ap_codchia = @p1 ORDER BY d.apd_codattp, d.apd_riga", strDittaCorrente, lCodchia))
        For Each dtr As DataRow In dtt.Rows
            AttdMostra(dtr)
        Next
        AddHandler dtt.ColumnChanged, AddressOf AttFlag
        AttMetti(dtt)

        ' latest executed activity first (FRMCSGCH2 reads Rows(0) after executing one)
        dtt = AttTabella("ATTCONSC", SPEC_AC)
        AttCarica(dtt, DbTable("ATTCONSC", "SELECT * FROM attconsc WHERE codditt = @p0 AND ac_codchia = @p1 ORDER BY ac_codattc DESC", strDittaCorrente, lCodchia))
        AttMetti(dtt)

        dtt = AttTabella("ATTIVIT", SPEC_AP, SPEC_AC, SPEC_XXATT)
        AddHandler dtt.ColumnChanged, AddressOf AttivitColumnChanged
        AttMetti(dtt)

        dtt = AttTabella("ATTIVITD", SPEC_APD, SPEC_ACD, SPEC_XXATTD)
        AddHandler dtt.ColumnChanged, AddressOf AttdColumnChanged
        AddHandler dtt.TableNewRow, AddressOf AttdNewRow
        AddHandler dtt.RowChanged, AddressOf AttdRowChanged
        AddHandler dtt.RowDeleted, AddressOf AttFlag
        AttMetti(dtt)

        bAttNuova = False
        bAttivitHasChanges = False
        lAttdCodattp = 0
    End Sub

    ' From SalvaChiamata: the invoiced flag FRMCSGCH2 sets in ATTCONSC when it closes a call after invoicing ('S' only, never undone here).
    Friend Sub SalvaFatturatoAttivita(ByVal ds As DataSet)
        If Not ds.Tables.Contains("ATTCONSC") Then Return
        For Each dtr As DataRow In ds.Tables("ATTCONSC").Rows
            If dtr.RowState <> DataRowState.Deleted AndAlso NTSCStr(dtr!ac_fatturato) = "S" Then
                DbExec("UPDATE attconsc SET ac_fatturato = 'S' WHERE codditt = @p0 AND ac_codattc = @p1", strDittaCorrente, NTSCInt(dtr!ac_codattc))
            End If
        Next
    End Sub

    ''' <summary>Deletes the activities of call lCodchia (planned, executed and their lines) in the database.</summary>
    Friend Sub CancellaDettagliAttivita()
        Const SUB_ATT As String = "(SELECT ap_codattp FROM attprevc WHERE codditt = @p0 AND ap_codchia = @p1)"
        DbExec("DELETE FROM attconscd WHERE codditt = @p0 AND (acd_codattp IN " & SUB_ATT & _
               " OR acd_codattc IN (SELECT ac_codattc FROM attconsc WHERE codditt = @p0 AND ac_codchia = @p1))", strDittaCorrente, lCodchia)
        DbExec("DELETE FROM attconsc WHERE codditt = @p0 AND (ac_codchia = @p1 OR ac_codattp IN " & SUB_ATT & ")", strDittaCorrente, lCodchia)
        DbExec("DELETE FROM attprevcd WHERE codditt = @p0 AND apd_codattp IN " & SUB_ATT, strDittaCorrente, lCodchia)
        DbExec("DELETE FROM attprevc WHERE codditt = @p0 AND ap_codchia = @p1", strDittaCorrente, lCodchia)
    End Sub
#End Region

#Region " Attività: nuova, apertura, salvataggio, cancellazione "
    ''' <summary>Replaces ATTIVIT with one new activity: its code (MAX+1 of the company) at once and the defaults from the call,
    ''' the FRMCSDAAP proposal (nDaapCodtaco, strDaapOggetto) or the call type. The detail lines come from AttivitBeforeColUpdate_ap_codtchi.</summary>
    Public Overridable Function AttivitNuovo(ByVal ds As DataSet) As Boolean
        Dim dtt As DataTable = ds.Tables("ATTIVIT")
        Dim lNew As Integer = NTSCInt(DbScalar("SELECT MAX(ap_codattp) FROM attprevc WHERE codditt = @p0", strDittaCorrente))
        Dim drC As DataRow = Nothing
        Dim dttTchi As DataTable
        Dim dtr As DataRow
        Dim bOld As Boolean = bAttInterno

        For Each r As DataRow In ds.Tables("ATTPREVC").Rows
            If r.RowState <> DataRowState.Deleted Then lNew = Math.Max(lNew, NTSCInt(r!ap_codattp))
        Next
        lNew += 1
        If ds.Tables.Contains("NNCHIAM") AndAlso ds.Tables("NNCHIAM").Rows.Count > 0 Then drC = ds.Tables("NNCHIAM").Rows(0)

        bAttivitHasChanges = False
        lAttdCodattp = 0
        bAttInterno = True
        Try
            dtt.Clear()
            ds.Tables("ATTIVITD").Clear()
            dtr = dtt.NewRow
            dtr!codditt = strDittaCorrente
            dtr!ap_codattp = lNew
            dtr!ap_codchia = lCodchia
            dtr!ap_dataprev = Date.Today
            dtr!ap_opinc = lCodorgaoperat
            If drC IsNot Nothing Then
                dtr!ap_codtchi = NTSCInt(drC!op_codtchi)
                If NTSCInt(drC!op_opinc) <> 0 Then dtr!ap_opinc = NTSCInt(drC!op_opinc)
                dtr!ap_persona = NTSCStr(drC!op_persona)
                dtr!ap_idprepag = NTSCInt(drC!op_idprepag)
                dtr!ap_oggetto = NTSCStr(drC!op_oggetto)
            End If
            dttTchi = DbTable("TABTCHI", "SELECT tb_apcodtaco, tb_apoggetto FROM tabtchi WHERE codditt = @p0 AND tb_codtchi = @p1", strDittaCorrente, dtr!ap_codtchi)
            If dttTchi.Rows.Count > 0 Then
                dtr!ap_codtaco = NTSCInt(dttTchi.Rows(0)!tb_apcodtaco)
                If NTSCStr(dttTchi.Rows(0)!tb_apoggetto).Trim <> "" Then dtr!ap_oggetto = NTSCStr(dttTchi.Rows(0)!tb_apoggetto).Trim
            End If
            If nDaapCodtaco <> 0 Then dtr!ap_codtaco = nDaapCodtaco
            If NTSCStr(strDaapOggetto).Trim <> "" Then dtr!ap_oggetto = strDaapOggetto
            AttivitDescrizioni(dtr)
            dtt.Rows.Add(dtr)
            dtt.AcceptChanges()
        Finally
            bAttInterno = bOld
        End Try
        bAttNuova = True
        lAttdCodattp = lNew
        Return True
    End Function

    ''' <summary>Replaces ATTIVIT with the stored planned activity of drAttprevc and its executed data (ATTCONSC), if any.</summary>
    Public Overridable Function AttivitApri(ByVal ds As DataSet, ByVal drAttprevc As DataRow) As Boolean
        Dim lCodattp As Integer = NTSCInt(drAttprevc!ap_codattp)
        Dim dttP As DataTable = DbTable("ATTPREVC", "SELECT * FROM attprevc WHERE codditt = @p0 AND ap_codattp = @p1", strDittaCorrente, lCodattp)
        Dim dttC As DataTable = DbTable("ATTCONSC", "SELECT * FROM attconsc WHERE codditt = @p0 AND ac_codattp = @p1", strDittaCorrente, lCodattp)
        Dim dtt As DataTable = ds.Tables("ATTIVIT")
        Dim bOld As Boolean = bAttInterno
        ' Another activity: the current one's pending changes are stored first (a reload of the same one drops them)
        If bAttivitHasChanges AndAlso dtt.Rows.Count > 0 AndAlso NTSCInt(dtt.Rows(0)!ap_codattp) <> lCodattp AndAlso Not AttivitSalva(False) Then Return False
        ' Reset before ATTIVITD is emptied: the form's check box on ap_flevas flips during the reload and saves pending changes,
        ' which would write this activity with no lines.
        bAttNuova = (dttP.Rows.Count = 0)
        bAttivitHasChanges = False
        lAttdCodattp = 0
        bAttInterno = True
        Try
            dtt.Clear()
            ds.Tables("ATTIVITD").Clear()
            Dim dtr As DataRow = dtt.NewRow
            AttCopia(If(dttP.Rows.Count > 0, dttP.Rows(0), drAttprevc), dtr)
            If dttC.Rows.Count > 0 Then AttCopia(dttC.Rows(0), dtr)
            AttivitDescrizioni(dtr)
            dtt.Rows.Add(dtr)
            dtt.AcceptChanges()
        Finally
            bAttInterno = bOld
        End Try
        Return True
    End Function

    ''' <summary>Writes the ATTIVIT activity (ATTPREVC) with its ATTIVITD lines (ATTPREVCD) and, when done (ap_flevas 'S'), the executed
    ''' activity (ATTCONSC / ATTCONSCD); brings ATTPREVC, ATTPREVCD and ATTCONSC of dsShared up to date.
    ''' True when there is nothing to save; False (after a message) when a check fails.</summary>
    Public Overridable Function AttivitSalva(ByVal bFlag As Boolean) As Boolean
        If dsShared Is Nothing OrElse Not dsShared.Tables.Contains("ATTIVIT") Then Return True
        If dsShared.Tables("ATTIVIT").Rows.Count = 0 Then Return True
        If Not bAttNuova AndAlso Not bAttivitHasChanges Then Return True

        Dim dtr As DataRow = dsShared.Tables("ATTIVIT").Rows(0)
        Dim lCodattp As Integer = NTSCInt(dtr!ap_codattp)
        Dim bEvasa As Boolean = (NTSCStr(dtr!ap_flevas) = "S")
        Dim lstD As List(Of DataRow) = AttdRighe(lCodattp)
        Dim dttC As DataTable
        Dim bOld As Boolean = bAttInterno

        If IsDBNull(dtr!ap_dataprev) Then oApp.MsgBoxErr("Indicare la data prevista dell'attività.") : Return False
        dttC = DbTable("ATTCONSC", "SELECT * FROM attconsc WHERE codditt = @p0 AND ac_codattp = @p1", strDittaCorrente, lCodattp)
        If Not bEvasa AndAlso dttC.Rows.Count > 0 AndAlso NTSCStr(dttC.Rows(0)!ac_fatturato) = "S" Then
            oApp.MsgBoxErr("L'attività eseguita risulta fatturata: non è possibile annullarne l'esecuzione.")
            Return False
        End If

        bAttInterno = True
        DbBegin()
        Try
            dtr!codditt = strDittaCorrente
            dtr!ap_codchia = lCodchia
            AttScriviDb("attprevc", SPEC_AP, dtr)
            If lstD IsNot Nothing Then
                Dim nRiga As Integer = 0
                For Each d As DataRow In lstD
                    nRiga = Math.Max(nRiga, NTSCInt(d!apd_riga))
                Next
                DbExec("DELETE FROM attprevcd WHERE codditt = @p0 AND apd_codattp = @p1", strDittaCorrente, lCodattp)
                For Each d As DataRow In lstD
                    d!codditt = strDittaCorrente
                    d!apd_codattp = lCodattp
                    If NTSCInt(d!apd_riga) = 0 Then nRiga += 1 : d!apd_riga = nRiga
                    AttScriviDb("attprevcd", SPEC_APD, d)
                Next
            End If

            If bEvasa Then
                If dttC.Rows.Count > 0 Then
                    dtr!ac_codattc = NTSCInt(dttC.Rows(0)!ac_codattc)
                Else
                    dtr!ac_codattc = NTSCInt(DbScalar("SELECT MAX(ac_codattc) FROM attconsc WHERE codditt = @p0", strDittaCorrente)) + 1
                End If
                If IsDBNull(dtr!ac_dataesec) Then dtr!ac_dataesec = Date.Today
                dtr!ac_codattp = lCodattp
                dtr!ac_codchia = lCodchia
                AttScriviDb("attconsc", SPEC_AC, dtr)
                If lstD IsNot Nothing Then
                    DbExec("DELETE FROM attconscd WHERE codditt = @p0 AND acd_codattc = @p1", strDittaCorrente, dtr!ac_codattc)
                    For Each d As DataRow In lstD
                        AttdPrecompila(d)
                        d!acd_codattc = dtr!ac_codattc
                        d!acd_codattp = lCodattp
                        d!acd_rigap = d!apd_riga
                        If NTSCInt(d!acd_riga) = 0 Then d!acd_riga = d!apd_riga
                        AttScriviDb("attconscd", SPEC_ACD, d)
                    Next
                End If
            ElseIf dttC.Rows.Count > 0 Then
                AttEliminaEseguita(lCodattp)
                dtr!ac_codattc = 0
            End If
            DbCommit()
        Catch
            DbRollback()
            Throw
        Finally
            bAttInterno = bOld
        End Try

        AttAggiornaShared(dtr, lstD, bEvasa)
        bAttNuova = False
        bAttivitHasChanges = False
        Return True
    End Function

    ''' <summary>True when the current activity may be deleted: not executed, without an offer and without spare parts (message otherwise).</summary>
    Public Overridable Function AttivitTestPreCancella() As Boolean
        If dsShared Is Nothing OrElse dsShared.Tables("ATTIVIT").Rows.Count = 0 OrElse bAttNuova Then Return True
        Dim dtr As DataRow = dsShared.Tables("ATTIVIT").Rows(0)
        Dim lCodattp As Integer = NTSCInt(dtr!ap_codattp)

        If NTSCStr(dtr!ap_flevas) = "S" OrElse NTSCInt(DbScalar("SELECT COUNT(*) FROM attconsc WHERE codditt = @p0 AND ac_codattp = @p1", strDittaCorrente, lCodattp)) > 0 Then
            oApp.MsgBoxErr("L'attività " & lCodattp & " risulta eseguita: cancellazione non consentita.")
            Return False
        End If
        If (NTSCStr(dtr!ap_conferm).Trim <> "" AndAlso NTSCStr(dtr!ap_conferm) <> "N") OrElse NTSCInt(DbScalar("SELECT COUNT(*) FROM testoff WHERE codditt = @p0 AND td_codattp = @p1", strDittaCorrente, lCodattp)) > 0 Then
            oApp.MsgBoxErr("All'attività " & lCodattp & " è collegata un'offerta: cancellazione non consentita.")
            Return False
        End If
        Dim bRicambi As Boolean = NTSCInt(DbScalar("SELECT COUNT(*) FROM nnricambi WHERE codditt = @p0 AND ri_codattp = @p1", strDittaCorrente, lCodattp)) > 0
        If dsShared.Tables.Contains("RICAMBI") AndAlso dsShared.Tables("RICAMBI").Columns.Contains("ri_codattp") Then
            bRicambi = bRicambi OrElse dsShared.Tables("RICAMBI").Select("ri_codattp = " & lCodattp).Length > 0
        End If
        If bRicambi Then
            oApp.MsgBoxErr("All'attività " & lCodattp & " sono collegati dei materiali: cancellazione non consentita.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>Deletes the current activity (planned, executed, lines) in the database and in dsShared, and empties ATTIVIT / ATTIVITD.</summary>
    Public Overridable Function AttivitCancella() As Boolean
        If dsShared Is Nothing OrElse dsShared.Tables("ATTIVIT").Rows.Count = 0 Then Return True
        Dim lCodattp As Integer = NTSCInt(dsShared.Tables("ATTIVIT").Rows(0)!ap_codattp)
        Dim bOld As Boolean = bAttInterno

        If Not bAttNuova Then
            DbBegin()
            Try
                AttEliminaEseguita(lCodattp)
                DbExec("DELETE FROM attprevcd WHERE codditt = @p0 AND apd_codattp = @p1", strDittaCorrente, lCodattp)
                DbExec("DELETE FROM attprevc WHERE codditt = @p0 AND ap_codattp = @p1", strDittaCorrente, lCodattp)
                DbCommit()
            Catch
                DbRollback()
                Throw
            End Try
        End If

        bAttInterno = True
        Try
            AttRimuovi(dsShared.Tables("ATTPREVC"), "ap_codattp", lCodattp)
            AttRimuovi(dsShared.Tables("ATTPREVCD"), "apd_codattp", lCodattp)
            AttRimuovi(dsShared.Tables("ATTCONSC"), "ac_codattp", lCodattp)
            dsShared.Tables("ATTIVITD").Clear()
            dsShared.Tables("ATTIVIT").Clear()
        Finally
            bAttInterno = bOld
        End Try
        bAttNuova = False
        bAttivitHasChanges = False
        lAttdCodattp = 0
        Return True
    End Function

    ''' <summary>Call type of the activity (also called by the form for a new activity): its description, and the labour-hours
    ''' line ('O') with the type's hourly cost / price (TABTCHI), created when missing.</summary>
    Public Overridable Sub AttivitBeforeColUpdate_ap_codtchi(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim dtr As DataRow = e.Row
        Dim nCodtchi As Integer = NTSCInt(e.ProposedValue)
        Dim dttD As DataTable = dtr.Table.DataSet.Tables("ATTIVITD")
        Dim lCodattp As Integer = NTSCInt(dtr!ap_codattp)
        Dim dttT As DataTable = DbTable("TABTCHI", "SELECT tb_costoore, tb_prezzoore FROM tabtchi WHERE codditt = @p0 AND tb_codtchi = @p1", strDittaCorrente, nCodtchi)
        Dim drO As DataRow = Nothing
        Dim bOld As Boolean = bAttInterno

        bAttInterno = True
        Try
            dtr!xx_codtchi = AttDescr(SQL_ATT_TCHI, nCodtchi)
            If lAttdCodattp <> lCodattp Then Return
            For Each d As DataRow In dttD.Rows
                If d.RowState <> DataRowState.Deleted AndAlso NTSCStr(d!apd_tiporiga) = "O" Then drO = d : Exit For
            Next
            If drO Is Nothing Then
                Dim nRiga As Integer = 0
                For Each d As DataRow In dttD.Rows
                    If d.RowState <> DataRowState.Deleted Then nRiga = Math.Max(nRiga, NTSCInt(d!apd_riga))
                Next
                drO = dttD.NewRow
                drO!apd_riga = nRiga + 1
                drO!apd_tiporiga = "O"
                drO!apd_tipoadde = AttTipoAddebito(dtr.Table.DataSet)
                dttD.Rows.Add(drO)
            End If
            If dttT.Rows.Count > 0 Then
                drO!apd_prezzo = NTSCDec(dttT.Rows(0)!tb_costoore)
                drO!apd_prezzofa = NTSCDec(dttT.Rows(0)!tb_prezzoore)
            End If
            AttdCalcola(drO)
        Finally
            bAttInterno = bOld
        End Try
        If Not bAttInterno AndAlso Not bInSalvataggioAttività Then bAttivitHasChanges = True
    End Sub
#End Region

#Region " Dettaglio attività (ATTIVITD) "
    ''' <summary>Fills ATTIVITD with the lines of activity lCodattp: planned (apd_*) beside executed (acd_*; proposed from the planned line
    ''' when the activity has no executed line yet), with the shown quantities and descriptions.</summary>
    Public Overridable Function AttivitdApriGriglia(ByVal ds As DataSet, ByVal lCodattp As Integer) As Boolean
        Dim dtt As DataTable = ds.Tables("ATTIVITD")
        Dim bOld As Boolean = bAttInterno
        bAttInterno = True
        Try
            dtt.Clear()
            For Each drDb As DataRow In AttdLeggi(lCodattp, 0).Rows
                Dim dtr As DataRow = dtt.NewRow
                AttdDaDb(drDb, dtr)
                dtt.Rows.Add(dtr)
            Next
            dtt.AcceptChanges()
        Finally
            bAttInterno = bOld
        End Try
        lAttdCodattp = lCodattp
        Return True
    End Function

    ''' <summary>Writes the ATTIVITD lines with their activity when it is already stored (a new one waits for AttivitSalva).</summary>
    Public Overridable Function AttivitdSalva(ByVal bFlag As Boolean) As Boolean
        If dsShared Is Nothing OrElse Not dsShared.Tables.Contains("ATTIVIT") OrElse dsShared.Tables("ATTIVIT").Rows.Count = 0 Then Return True
        If bAttNuova OrElse Not bAttivitHasChanges Then Return True
        Return AttivitSalva(bFlag)
    End Function

    ''' <summary>Puts back the stored values of the ATTIVITD line at position nPos of the view with filter strFilter (a line never stored is removed).</summary>
    Public Overridable Sub AttivitdRipristina(ByVal nPos As Integer, ByVal strFilter As String)
        Dim dtt As DataTable = dsShared.Tables("ATTIVITD")
        Dim dv As New DataView(dtt, NTSCStr(strFilter), "", DataViewRowState.CurrentRows)
        If nPos < 0 OrElse nPos >= dv.Count Then Return
        Dim dtr As DataRow = dv(nPos).Row
        Dim dttDb As DataTable = AttdLeggi(NTSCInt(dtr!apd_codattp), NTSCInt(dtr!apd_riga))
        Dim bOld As Boolean = bAttInterno
        bAttInterno = True
        Try
            If NTSCInt(dtr!apd_riga) = 0 OrElse dttDb.Rows.Count = 0 Then
                dtt.Rows.Remove(dtr)
            Else
                AttdDaDb(dttDb.Rows(0), dtr)
                dtr.AcceptChanges()
            End If
        Finally
            bAttInterno = bOld
        End Try
    End Sub

    ''' <summary>Totals of the executed activity lCodattp: billed value of its lines and of its spare parts, VAT
    ''' (TABCIVA rate of TABPECS.tb_codiva for the lines, of ri_codiva for the parts) and total with VAT. False (after a message) when it is not executed.</summary>
    Public Overridable Function CalcolaTotaleConsAtt(ByRef dTotale As Decimal, ByRef dImposta As Decimal, ByRef dTotaleImposta As Decimal, ByVal lCodattp As Integer) As Boolean
        Dim dIva As Decimal = 0
        Dim dAliq As Decimal
        dTotale = 0 : dImposta = 0 : dTotaleImposta = 0
        Dim drC() As DataRow = dsShared.Tables("ATTCONSC").Select("ac_codattp = " & lCodattp)
        If drC.Length = 0 Then
            oApp.MsgBoxErr("Non esiste un'attività eseguita di cui calcolare il totale.")
            Return False
        End If

        dAliq = NTSCDec(DbScalar(SQL_ATT_ALIQ, strDittaCorrente, If(dtrTabpecs Is Nothing, 0, NTSCInt(dtrTabpecs!tb_codiva))))
        Dim dRighe As Decimal = NTSCDec(DbScalar("SELECT SUM(acd_valorefa) FROM attconscd WHERE codditt = @p0 AND acd_codattc = @p1", strDittaCorrente, NTSCInt(drC(0)!ac_codattc)))
        dTotale += dRighe
        dIva += dRighe * dAliq / 100
        If dsShared.Tables.Contains("RICAMBI") Then
            For Each r As DataRow In dsShared.Tables("RICAMBI").Rows
                If r.RowState = DataRowState.Deleted OrElse NTSCInt(r!ri_codattp) <> lCodattp Then Continue For
                dTotale += NTSCDec(r!ri_valorefa)
                dIva += NTSCDec(r!ri_valorefa) * NTSCDec(DbScalar(SQL_ATT_ALIQ, strDittaCorrente, NTSCInt(r!ri_codiva))) / 100
            Next
        End If
        dImposta = ArrDbl(dIva, 2)
        dTotale = ArrDbl(dTotale, 2)
        dTotaleImposta = dTotale + dImposta
        Return True
    End Function
#End Region

#Region " FRMCSGCH2: attività da svolgere "
    ''' <summary>New ds with ATTPREVC: the planned activities of nCodiceChiamata still to be done (ap_oraprev shown as hh.mm).</summary>
    Public Overridable Function ApriElencoAttprevc(ByRef ds As DataSet) As Boolean
        Dim dtt As DataTable = DbTable("ATTPREVC", "SELECT ap_codchia, ap_dataprev, ap_oraprev, ap_oggetto, ap_luogo, ap_note, ap_codattp FROM attprevc " & _
                                       "WHERE codditt = @p0 AND ap_codchia = @p1 AND ap_flevas <> 'S' ORDER BY ap_dataprev, ap_oraprev, ap_codattp", _
                                       strDittaCorrente, nCodiceChiamata)
        For Each dtr As DataRow In dtt.Rows
            dtr!ap_oraprev = ConvOra100Ora60(NTSCDec(dtr!ap_oraprev))
        Next
        dtt.AcceptChanges()
        ds = New DataSet("ATTPREVC")
        ds.Tables.Add(dtt)
        Return True
    End Function

    ''' <summary>Number of planned activities of the call still to be done.</summary>
    Public Overridable Function AttivitaDaSvolgere(ByVal lCodice As Integer) As Integer
        Return NTSCInt(DbScalar("SELECT COUNT(*) FROM attprevc WHERE codditt = @p0 AND ap_codchia = @p1 AND ap_flevas <> 'S'", strDittaCorrente, lCodice))
    End Function

    ''' <summary>Code of the (first) planned activity of the call still to be done, 0 when none.</summary>
    Public Overridable Function RitornaAttprevcDaChiamata(ByVal lCodice As Integer) As Integer
        Return NTSCInt(DbScalar("SELECT MIN(ap_codattp) FROM attprevc WHERE codditt = @p0 AND ap_codchia = @p1 AND ap_flevas <> 'S'", strDittaCorrente, lCodice))
    End Function
#End Region

#Region " Calendario e stampa "
    ''' <summary>Calendar of the operator lAsatOpinc (ORGANIG.og_codcal) in nCodcal; False when he has none.</summary>
    Public Overridable Function RitornaCalendarioDaIncaricato(ByRef nCodcal As Integer) As Boolean
        nCodcal = NTSCInt(DbScalar("SELECT og_codcal FROM organig WHERE codditt = @p0 AND og_codorga = @p1", strDittaCorrente, lAsatOpinc))
        Return nCodcal <> 0
    End Function

    ''' <summary>Calendar nCodcal of year nAsatAnno: header (TABCALE) and days (CALGIORN); False when the header does not exist.</summary>
    Public Overridable Function RitornaCalendario(ByVal nCodcal As Integer, ByRef dttHeader As DataTable, ByRef dttDays As DataTable) As Boolean
        dttHeader = DbTable("TABCALE", "SELECT * FROM tabcale WHERE codditt = @p0 AND tb_codcal = @p1 AND tb_anno = @p2", strDittaCorrente, nCodcal, nAsatAnno)
        dttDays = DbTable("CALGIORN", "SELECT * FROM calgiorn WHERE codditt = @p0 AND ca_codcal = @p1 AND ca_anno = @p2 ORDER BY ca_mese, ca_giorno", _
                          strDittaCorrente, nCodcal, nAsatAnno)
        Return dttHeader.Rows.Count > 0
    End Function

    ''' <summary>Data query handed to the PDF program: report 1 = the call with planned activity lCodattp and its lines, 2 = the call with
    ''' all its planned activities, 3 = the call with executed activity lCodattc and its lines.</summary>
    Public Overridable Function GetQueryStampaPDF(ByVal nReport As Integer, ByVal lCodattp As Integer, ByVal lCodattc As Integer) As String
        Dim strSql As String = "SELECT * FROM nnchiam n LEFT JOIN attprevc p ON p.codditt = n.codditt AND p.ap_codchia = n.op_codchia"
        If nReport = 3 Then
            strSql &= " LEFT JOIN attconsc c ON c.codditt = p.codditt AND c.ac_codattp = p.ap_codattp" & _
                      " LEFT JOIN attconscd d ON d.codditt = c.codditt AND d.acd_codattc = c.ac_codattc"
        Else
            strSql &= " LEFT JOIN attprevcd d ON d.codditt = p.codditt AND d.apd_codattp = p.ap_codattp"
        End If
        strSql &= " WHERE n.codditt = " & CStrSQL(strDittaCorrente) & " AND n.op_codchia = " & CInt(lCodchia).ToString
        Select Case nReport
            Case 1 : strSql &= " AND p.ap_codattp = " & CInt(lCodattp).ToString
            Case 3 : strSql &= " AND c.ac_codattc = " & CInt(lCodattc).ToString
        End Select
        Return strSql
    End Function
#End Region

#Region " Regole sulle colonne "
    ' ATTIVIT: hh.mm times, descriptions, call type (labour line), executed activity proposed when it becomes done.
    Private Sub AttivitColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If bAttInterno Then Return
        Dim dtr As DataRow = e.Row
        Dim strCol As String = e.Column.ColumnName.ToLower
        If strCol = "ap_codtchi" Then AttivitBeforeColUpdate_ap_codtchi(sender, e)
        bAttInterno = True
        Try
            Select Case strCol
                Case "xx_oraprev" : dtr!ap_oraprev = CDec(ConvOra60Ora100(NTSCDec(dtr!xx_oraprev), 2))
                Case "ap_oraprev" : dtr!xx_oraprev = ConvOra100Ora60(NTSCDec(dtr!ap_oraprev))
                Case "xx_oraesec" : dtr!ac_oraesec = CDec(ConvOra60Ora100(NTSCDec(dtr!xx_oraesec), 2))
                Case "ac_oraesec" : dtr!xx_oraesec = ConvOra100Ora60(NTSCDec(dtr!ac_oraesec))
                Case "ap_codtaco", "ap_opinc", "ac_opinc" : AttivitDescrizioni(dtr)
                Case "ap_flevas"
                    If NTSCStr(dtr!ap_flevas) = "S" Then
                        If IsDBNull(dtr!ac_dataesec) Then dtr!ac_dataesec = Date.Today
                        If NTSCInt(dtr!ac_opinc) = 0 Then dtr!ac_opinc = dtr!ap_opinc
                        AttivitDescrizioni(dtr)
                        For Each d As DataRow In AttdRighe(NTSCInt(dtr!ap_codattp))
                            AttdPrecompila(d)
                        Next
                    End If
            End Select
        Finally
            bAttInterno = False
        End Try
        If Not bInSalvataggioAttività Then bAttivitHasChanges = True
    End Sub

    ' ATTIVITD: shown quantity <-> stored quantity (hours base 60 / base 100 on 'O' lines), value = quantity x price.
    Private Sub AttdColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If bAttInterno Then Return
        Dim dtr As DataRow = e.Row
        Dim strCol As String = e.Column.ColumnName.ToLower
        bAttInterno = True
        Try
            For i As Integer = 0 To aAttdCalc.GetUpperBound(0)
                If strCol = aAttdCalc(i, 0) Then dtr(aAttdCalc(i, 1)) = AttdOra(dtr, i, NTSCDec(dtr(aAttdCalc(i, 0))), False)
                If strCol = aAttdCalc(i, 0) OrElse strCol = aAttdCalc(i, 1) OrElse strCol = aAttdCalc(i, 4) Then
                    dtr(aAttdCalc(i, 0)) = AttdOra(dtr, i, NTSCDec(dtr(aAttdCalc(i, 1))), True)
                End If
                If strCol = aAttdCalc(i, 0) OrElse strCol = aAttdCalc(i, 1) OrElse strCol = aAttdCalc(i, 2) Then
                    dtr(aAttdCalc(i, 3)) = ArrDbl(NTSCDec(dtr(aAttdCalc(i, 1))) * NTSCDec(dtr(aAttdCalc(i, 2))), 2)
                End If
            Next
            If strCol = "apd_codart" Then dtr!xx_apdcodart = AttDescr(SQL_ATT_ART, dtr!apd_codart)
        Finally
            bAttInterno = False
        End Try
        If Not bInSalvataggioAttività Then bAttivitHasChanges = True
    End Sub

    ' New ATTIVITD line (grid or entity): the current activity's keys.
    Private Sub AttdNewRow(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        Dim bOld As Boolean = bAttInterno
        bAttInterno = True
        Try
            e.Row!codditt = strDittaCorrente
            e.Row!apd_codattp = lAttdCodattp
            e.Row!acd_codattp = lAttdCodattp
            Dim dttA As DataTable = e.Row.Table.DataSet.Tables("ATTIVIT")
            If dttA.Rows.Count > 0 Then e.Row!acd_codattc = NTSCInt(dttA.Rows(0)!ac_codattc)
        Finally
            bAttInterno = bOld
        End Try
    End Sub

    Private Sub AttdRowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        If e.Action = DataRowAction.Add Then AttFlag(sender, e)
    End Sub

    Private Sub AttFlag(ByVal sender As Object, ByVal e As EventArgs)
        If Not bAttInterno AndAlso Not bInSalvataggioAttività Then bAttivitHasChanges = True
    End Sub
#End Region

#Region " Funzioni di servizio "
    Private Shared Function AttOpinc(ByVal strPref As String) As String
        Dim s As String = ""
        For i As Integer = 1 To 8
            s &= " " & strPref & "_opinc" & i & ":I"
        Next
        Return s.Trim
    End Function

    Private Shared Function AttNomi(ByVal strSpec As String) As String()
        Dim a() As String = strSpec.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To a.Length - 1
            a(i) = a(i).Split(":"c)(0)
        Next
        Return a
    End Function

    ' Typed data-set table with the columns of the lists (first occurrence of a name wins) and their defaults.
    Private Shared Function AttTabella(ByVal strNome As String, ByVal ParamArray aSpec() As String) As DataTable
        Dim dtt As New DataTable(strNome)
        For Each s As String In String.Join(" ", aSpec).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim a() As String = s.Split(":"c)
            If dtt.Columns.Contains(a(0)) Then Continue For
            Select Case a(1)
                Case "I" : dtt.Columns.Add(a(0), GetType(Integer)).DefaultValue = 0
                Case "N" : dtt.Columns.Add(a(0), GetType(Decimal)).DefaultValue = 0D
                Case "D" : dtt.Columns.Add(a(0), GetType(Date))
                Case "F" : dtt.Columns.Add(a(0), GetType(String)).DefaultValue = "N"
                Case Else : dtt.Columns.Add(a(0), GetType(String)).DefaultValue = ""
            End Select
        Next
        Return dtt
    End Function

    ' Replaces the data-set table of the same name in dsShared.
    Private Sub AttMetti(ByVal dtt As DataTable)
        If dsShared.Tables.Contains(dtt.TableName) Then dsShared.Tables.Remove(dtt.TableName)
        dsShared.Tables.Add(dtt)
    End Sub

    Private Shared Sub AttCarica(ByVal dtt As DataTable, ByVal dttDb As DataTable)
        For Each drDb As DataRow In dttDb.Rows
            Dim dtr As DataRow = dtt.NewRow
            AttCopia(drDb, dtr)
            dtt.Rows.Add(dtr)
        Next
        dtt.AcceptChanges()
    End Sub

    ' Copies the columns the two rows have in common, converted to the target's type.
    Private Shared Sub AttCopia(ByVal drDa As DataRow, ByVal drA As DataRow)
        For Each col As DataColumn In drA.Table.Columns
            If Not drDa.Table.Columns.Contains(col.ColumnName) Then Continue For
            Dim o As Object = drDa(col.ColumnName)
            If col.DataType Is GetType(Date) Then
                drA(col) = If(IsDBNull(o) OrElse NTSCStr(o).Trim = "", CObj(DBNull.Value), CObj(NTSCDate(o)))
            ElseIf col.DataType Is GetType(Integer) Then
                drA(col) = NTSCInt(o)
            ElseIf col.DataType Is GetType(Decimal) Then
                drA(col) = NTSCDec(o)
            Else
                drA(col) = If(IsDBNull(o) AndAlso col.DefaultValue IsNot DBNull.Value, col.DefaultValue, NTSCStr(o))
            End If
        Next
    End Sub

    ' INSERT OR REPLACE of the row's columns of the list into the database table (dates as text, decimals as Double).
    Private Sub AttScriviDb(ByVal strTab As String, ByVal strSpec As String, ByVal dtr As DataRow)
        Dim aCol() As String = AttNomi(strSpec)
        Dim aPar(aCol.Length - 1) As String
        Dim aVal(aCol.Length - 1) As Object
        For i As Integer = 0 To aCol.Length - 1
            aPar(i) = "@p" & i
            aVal(i) = If(aCol(i) = "codditt", strDittaCorrente, dtr(aCol(i)))
        Next
        DbExec("INSERT OR REPLACE INTO " & strTab & " (" & String.Join(", ", aCol) & ") VALUES (" & String.Join(", ", aPar) & ")", aVal)
    End Sub

    Private Sub AttEliminaEseguita(ByVal lCodattp As Integer)
        DbExec("DELETE FROM attconscd WHERE codditt = @p0 AND acd_codattp = @p1", strDittaCorrente, lCodattp)
        DbExec("DELETE FROM attconsc WHERE codditt = @p0 AND ac_codattp = @p1", strDittaCorrente, lCodattp)
    End Sub

    Private Shared Sub AttRimuovi(ByVal dtt As DataTable, ByVal strCol As String, ByVal lCodattp As Integer)
        For Each dtr As DataRow In dtt.Select(strCol & " = " & lCodattp)
            dtt.Rows.Remove(dtr)
        Next
    End Sub

    Private Shared Function AttTrova(ByVal dtt As DataTable, ByVal strCol As String, ByVal lCodattp As Integer) As DataRow
        Dim a() As DataRow = dtt.Select(strCol & " = " & lCodattp)
        Return If(a.Length > 0, a(0), Nothing)
    End Function

    ' After a save: the activity in ATTPREVC (row accepted, so the form sees it as stored), its lines in ATTPREVCD, its executed row in ATTCONSC.
    Private Sub AttAggiornaShared(ByVal dtr As DataRow, ByVal lstD As List(Of DataRow), ByVal bEvasa As Boolean)
        Dim lCodattp As Integer = NTSCInt(dtr!ap_codattp)
        Dim dttP As DataTable = dsShared.Tables("ATTPREVC")
        Dim dttC As DataTable = dsShared.Tables("ATTCONSC")
        Dim bOld As Boolean = bAttInterno
        bAttInterno = True
        Try
            Dim drP As DataRow = AttTrova(dttP, "ap_codattp", lCodattp)
            If drP Is Nothing Then drP = dttP.NewRow : AttCopia(dtr, drP) : dttP.Rows.Add(drP) Else AttCopia(dtr, drP)
            drP.AcceptChanges()

            If lstD IsNot Nothing Then
                Dim dttPD As DataTable = dsShared.Tables("ATTPREVCD")
                AttRimuovi(dttPD, "apd_codattp", lCodattp)
                For Each d As DataRow In lstD
                    Dim drPD As DataRow = dttPD.NewRow
                    AttCopia(d, drPD)
                    dttPD.Rows.Add(drPD)
                    drPD.AcceptChanges()
                Next
            End If

            Dim drC As DataRow = AttTrova(dttC, "ac_codattp", lCodattp)
            If bEvasa Then
                If drC Is Nothing Then drC = dttC.NewRow : AttCopia(dtr, drC) : dttC.Rows.InsertAt(drC, 0) Else AttCopia(dtr, drC)
                drC.AcceptChanges()
            ElseIf drC IsNot Nothing Then
                dttC.Rows.Remove(drC)
            End If
        Finally
            bAttInterno = bOld
        End Try
    End Sub

    Private Function AttDescr(ByVal strSql As String, ByVal oCodice As Object) As String
        If IsDBNull(oCodice) OrElse NTSCStr(oCodice).Trim = "" OrElse NTSCStr(oCodice).Trim = "0" Then Return ""
        Return NTSCStr(DbScalar(strSql, strDittaCorrente, oCodice)).Trim
    End Function

    Private Sub AttivitDescrizioni(ByVal dtr As DataRow)
        dtr!xx_oraprev = ConvOra100Ora60(NTSCDec(dtr!ap_oraprev))
        dtr!xx_oraesec = ConvOra100Ora60(NTSCDec(dtr!ac_oraesec))
        dtr!xx_codtchi = AttDescr(SQL_ATT_TCHI, dtr!ap_codtchi)
        dtr!xx_codtaco = AttDescr(SQL_ATT_TACO, dtr!ap_codtaco)
        dtr!xx_prevcons = AttDescr(SQL_ATT_PREVCONS, dtr!ap_codtaco)
        dtr!xx_apopinc = AttDescr(SQL_ATT_ORG, dtr!ap_opinc)
        dtr!xx_acopinc = AttDescr(SQL_ATT_ORG, dtr!ac_opinc)
    End Sub

    ' Charge type proposed for the labour line: prepaid hours (R) when the call has a package, contract (A), otherwise to pay (P).
    Private Shared Function AttTipoAddebito(ByVal ds As DataSet) As String
        If Not ds.Tables.Contains("NNCHIAM") OrElse ds.Tables("NNCHIAM").Rows.Count = 0 Then Return "P"
        Dim drC As DataRow = ds.Tables("NNCHIAM").Rows(0)
        If NTSCInt(drC!op_idprepag) <> 0 Then Return "R"
        If NTSCInt(drC!op_numcontr) <> 0 Then Return "A"
        Return "P"
    End Function

    ' The stored lines of an activity (nRiga 0 = all) with the executed line beside each planned one.
    Private Function AttdLeggi(ByVal lCodattp As Integer, ByVal nRiga As Integer) As DataTable
        Dim aAcd() As String = AttNomi(SPEC_ACD)
        For i As Integer = 0 To aAcd.Length - 1
            aAcd(i) = "c." & aAcd(i)
        Next
        aAcd(0) = "p.*"
        Return DbTable("ATTIVITD", "SELECT " & String.Join(", ", aAcd) & " FROM attprevcd p LEFT JOIN attconscd c ON c.codditt = p.codditt " & _
                       "AND c.acd_codattp = p.apd_codattp AND c.acd_rigap = p.apd_riga WHERE p.codditt = @p0 AND p.apd_codattp = @p1 " & _
                       "AND (@p2 = 0 OR p.apd_riga = @p2) ORDER BY p.apd_riga", strDittaCorrente, lCodattp, nRiga)
    End Function

    Private Sub AttdDaDb(ByVal drDb As DataRow, ByVal dtr As DataRow)
        AttCopia(drDb, dtr)
        If IsDBNull(drDb!acd_codattc) Then
            dtr!acd_codattp = dtr!apd_codattp
            If dtr.Table.DataSet.Tables("ATTIVIT").Rows.Count > 0 Then dtr!acd_codattc = NTSCInt(dtr.Table.DataSet.Tables("ATTIVIT").Rows(0)!ac_codattc)
            AttdPrecompila(dtr)
        End If
        dtr!xx_apdcodart = AttDescr(SQL_ATT_ART, dtr!apd_codart)
        AttdMostra(dtr)
    End Sub

    ' Executed line proposed from the planned one while it has no type, charge type or price of its own (a line added on the grid has no type).
    Private Sub AttdPrecompila(ByVal dtr As DataRow)
        If NTSCStr(dtr!acd_tiporiga).Trim <> "" OrElse NTSCStr(dtr!acd_tipoadde).Trim <> "" OrElse NTSCDec(dtr!acd_prezzo) <> 0 OrElse NTSCDec(dtr!acd_prezzofa) <> 0 Then Return
        dtr!acd_tiporiga = dtr!apd_tiporiga
        dtr!acd_tipoadde = dtr!apd_tipoadde
        dtr!acd_prezzo = dtr!apd_prezzo
        dtr!acd_prezzofa = dtr!apd_prezzofa
        dtr!acd_rigap = dtr!apd_riga
        AttdCalcola(dtr)
    End Sub

    ' Values and shown quantities of a line from its stored quantities and prices.
    Private Sub AttdCalcola(ByVal dtr As DataRow)
        For i As Integer = 0 To aAttdCalc.GetUpperBound(0)
            If Not dtr.Table.Columns.Contains(aAttdCalc(i, 2)) Then Continue For
            dtr(aAttdCalc(i, 3)) = ArrDbl(NTSCDec(dtr(aAttdCalc(i, 1))) * NTSCDec(dtr(aAttdCalc(i, 2))), 2)
        Next
        AttdMostra(dtr)
    End Sub

    Private Sub AttdMostra(ByVal dtr As DataRow)
        For i As Integer = 0 To aAttdCalc.GetUpperBound(0)
            If dtr.Table.Columns.Contains(aAttdCalc(i, 0)) AndAlso dtr.Table.Columns.Contains(aAttdCalc(i, 1)) Then
                dtr(aAttdCalc(i, 0)) = AttdOra(dtr, i, NTSCDec(dtr(aAttdCalc(i, 1))), True)
            End If
        Next
    End Sub

    ' Quantity shown (bVerso60: hh.mm) or stored (decimal hours) on labour lines ('O'); other lines unchanged.
    Private Function AttdOra(ByVal dtr As DataRow, ByVal i As Integer, ByVal dVal As Decimal, ByVal bVerso60 As Boolean) As Decimal
        Dim strTipo As String = ""
        If dtr.Table.Columns.Contains(aAttdCalc(i, 4)) Then strTipo = NTSCStr(dtr(aAttdCalc(i, 4)))
        If strTipo.Trim = "" Then strTipo = NTSCStr(dtr!apd_tiporiga)
        If strTipo <> "O" Then Return dVal
        If bVerso60 Then Return ConvOra100Ora60(dVal)
        Return CDec(ConvOra60Ora100(dVal, 2))
    End Function

    ' The ATTIVITD lines of the activity, or Nothing when ATTIVITD holds another activity's lines.
    Private Function AttdRighe(ByVal lCodattp As Integer) As List(Of DataRow)
        If lAttdCodattp <> lCodattp OrElse lCodattp = 0 Then Return Nothing
        Dim lst As New List(Of DataRow)
        For Each dtr As DataRow In dsShared.Tables("ATTIVITD").Rows
            If dtr.RowState <> DataRowState.Deleted AndAlso dtr.RowState <> DataRowState.Detached Then lst.Add(dtr)
        Next
        Return lst
    End Function
#End Region

End Class
