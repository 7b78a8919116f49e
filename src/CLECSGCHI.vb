' The entity CLECSGCHI, part 1: set-up, options, the call header NNCHIAM, the call lists and the status.
Partial Public Class CLECSGCHI

#Region " Campi "
    ' Options read at Load
    Public lContoScarico As Integer = 0
    Public bModTCO As Boolean = False
    Public bModCI As Boolean = False
    Public bTTTecno As Boolean = False
    Public strPwd As String = ""
    Public lCodorgaoperat As Integer = 0
    Public bDeterminaBolliSuOperazEsenti As Boolean = False
    Public bIgnoraRecentResp As Boolean = False
    Public bPartiDaMatricola As Boolean = False
    Public nFocusInNuovaChiamata As Integer = 0
    Public bConsideraCoddestPerNumcontr As Boolean = False
    Public bConsideraCoddestPerPrepag As Boolean = False
    Public nCodpagapredefinito As Integer = 0
    ' Rows of TABPECS / TABPEVE for the company (Nothing when missing), for the other parts
    Friend dtrTabpecs As DataRow = Nothing
    Friend dtrTabpeve As DataRow = Nothing

    ' State of the open call
    Public nStato As Integer = 0
    Public strEditMode As String = "N"
    Public lCodchia As Integer = 0
    Public nCodiceChiamata As Integer = 0
    Public bHasChanges As Boolean = False
    Public bScaduto As Boolean = False
    Public dOrachiaPrev As Decimal = -1
    Public strDatchiaPrev As String = ""
    Public strPriorPrev As String = ""
    Public lNumcontrPrev As Integer = -1
    Public nDagestCodattc As Integer = 0
    Public nDagestCodattp As Integer = 0
    Public nDagestCodchia As Integer = 0
    Public nDagestCodlead As Integer = 0

    ' FRMCSASST hand-off and warranty look-up result
    Public strAsstStatus As String = ""
    Public bChiusuraChiamata As Boolean = False
    Public strDataTmp As String = ""

    ''' <summary>
    ''' Set to True for the whole of ApriChiamata, so that both NNCHIAM handlers ignore the values
    ''' written while the call is being loaded.
    ''' </summary>
    Private bChiaCaricamento As Boolean = False
    ''' <summary>
    ''' Set to True while this code writes NNCHIAM values itself. NnchiamColumnChanging then skips
    ''' validation. NnchiamColumnChanged still marks the call changed but does no further refresh,
    ''' so its own writes cannot recurse.
    ''' </summary>
    Private bChiaInterno As Boolean = False

    ' Code column, description column and the query giving the description (@p0 company, @p1 code).
    Private Const SQL_ORGANIG As String = "SELECT TRIM(og_descont || ' ' || og_descont2) FROM organig WHERE codditt = @p0 AND og_codorga = @p1"
    Private Const SQL_ANAGRA As String = "SELECT an_descr1 FROM anagra WHERE codditt = @p0 AND an_conto = @p1"
    ''' <summary>
    ''' Each row holds the stored code column, the display column added to NNCHIAM, and the
    ''' description query. The last row must stay last, because GetDataGriFilt deliberately skips
    ''' it.
    ''' </summary>
    Private Shared ReadOnly aChiaDescr(,) As String = { _
        {"op_codlead", "xx_codlead", "SELECT le_descr1 FROM leads WHERE codditt = @p0 AND le_codlead = @p1"}, _
        {"op_opricc", "xx_opricc", SQL_ORGANIG}, _
        {"op_respcl", "xx_respcl", SQL_ORGANIG}, _
        {"op_opresp", "xx_opresp", SQL_ORGANIG}, _
        {"op_opinc", "xx_opinc", SQL_ORGANIG}, _
        {"op_codperv", "xx_codperv", "SELECT tb_desperv FROM tabperv WHERE codditt = @p0 AND tb_codperv = @p1"}, _
        {"op_codprob", "xx_codprob", "SELECT tb_desprob FROM tabprob WHERE codditt = @p0 AND tb_codprob = @p1"}, _
        {"op_codmsos", "xx_codmsos", "SELECT tb_desmsos FROM tabmsos WHERE codditt = @p0 AND tb_codmsos = @p1"}, _
        {"op_codart", "xx_codart", "SELECT ar_descr FROM artico WHERE codditt = @p0 AND ar_codart = @p1"}, _
        {"op_codtchi", "xx_codtchi", "SELECT tb_destchi FROM tabtchi WHERE codditt = @p0 AND tb_codtchi = @p1"}, _
        {"op_commeca", "xx_commeca", "SELECT co_descr FROM commess WHERE codditt = @p0 AND co_commeca = @p1"}, _
        {"op_contofat", "xx_contofat", SQL_ANAGRA}, _
        {"op_contofatf", "xx_contofatf", SQL_ANAGRA}, _
        {"op_codcena", "xx_codcena", "SELECT tb_descena FROM tabcena WHERE codditt = @p0 AND tb_codcena = @p1"}, _
        {"op_codcfam", "xx_codcfam", "SELECT tb_descfam FROM tabcfam WHERE codditt = @p0 AND tb_codcfam = @p1"}, _
        {"op_idprepag", "nnp_fattantic", "SELECT nnp_fattantic FROM nnprepag WHERE codditt = @p0 AND nnp_idprepag = @p1"}}
    ' Stored date and the hh.mm time column that edits its time part
    Private Shared ReadOnly aChiaOre(,) As String = {{"op_datchia", "xx_orachia"}, {"op_datscad", "xx_orascad"}, {"op_datchiu", "xx_orachiu"}}
    ''' <summary>
    ''' Lower-case names of the string columns that a new call starts with "N" instead of "".
    ''' ChiaNuovaRiga compares them against ColumnName.ToLower.
    ''' </summary>
    Private Shared ReadOnly aChiaFlag() As String = {"op_assegnato", "op_apcomm", "op_rma", "op_arrmat", "op_restmat"}
#End Region

#Region " Inizializzazione e opzioni "
    Public Overridable Function Init(ByVal oApp As CLE__APP, ByVal oScript As Object, ByVal oCleComm As Object, ByVal strTabella As String, _
                                     ByVal bRemoting As Boolean, ByVal strServer As String, ByVal strPort As String) As Boolean
        ' The other parameters are not used here; the method only binds the application and
        ' company and starts an empty dataset.
        Me.oApp = oApp
        strDittaCorrente = oApp.Ditta
        dsShared = New DataSet("GCHI")
        Return True
    End Function

    Public Overridable Function InitExt() As Boolean
        ' Unlike Init, an existing dsShared is kept.
        If dsShared Is Nothing Then dsShared = New DataSet("GCHI")
        Return True
    End Function

    ''' <summary>Reads "Personalizzazione Customer Service" (TABPECS): unload account and destination options. False = no settings.</summary>
    Public Overridable Function LeggiTabpecs() As Boolean
        Dim dtt As DataTable = DbTable("TABPECS", "SELECT * FROM tabpecs WHERE codditt = @p0", strDittaCorrente)
        ' The options are reset before the read, so a company without a TABPECS row does not keep
        ' the values of a previous read.
        dtrTabpecs = Nothing
        lContoScarico = 0
        bConsideraCoddestPerNumcontr = False
        bConsideraCoddestPerPrepag = False
        If dtt.Rows.Count = 0 Then Return False
        dtrTabpecs = dtt.Rows(0)
        lContoScarico = NTSCInt(dtrTabpecs!tb_contosca)
        bConsideraCoddestPerNumcontr = (NTSCStr(dtrTabpecs!tb_coddestnc) = "S")
        bConsideraCoddestPerPrepag = (NTSCStr(dtrTabpecs!tb_coddestpp) = "S")
        Return True
    End Function

    ''' <summary>Checks the unload account and its document type; when unusable, lContoScarico becomes 0 and False is returned.</summary>
    Public Overridable Function LeggiContoScarico() As Boolean
        ' The LEFT JOIN still returns the account when its document type has no TABTIBF row. The
        ' warehouse and causal columns then fail the test below. This method reads lContoScarico,
        ' so LeggiTabpecs must run first.
        Dim dtt As DataTable = DbTable("ANAGRA", "SELECT a.an_codpag, a.an_tipobf, a.an_blocco, t.tb_magaz1, t.tb_causale " & _
                                       "FROM anagra a LEFT JOIN tabtibf t ON t.codditt = a.codditt AND t.tb_codtibf = a.an_tipobf " & _
                                       "WHERE a.codditt = @p0 AND a.an_conto = @p1", strDittaCorrente, lContoScarico)
        If dtt.Rows.Count > 0 Then
            With dtt.Rows(0)
                ' The account is usable only if all five hold: payment code, document type,
                ' warehouse and causal are non-zero, and the account is not blocked ("S"). If any
                ' fails, or no row is found, execution falls through to the reset.
                If NTSCInt(!an_codpag) <> 0 And NTSCInt(!an_tipobf) <> 0 And NTSCStr(!an_blocco) <> "S" And _
                   NTSCInt(!tb_magaz1) <> 0 And NTSCInt(!tb_causale) <> 0 Then Return True
            End With
        End If
        lContoScarico = 0
        Return False
    End Function

    ''' <summary>Reads the sales settings (TABPEVE) of the company into dtrTabpeve.</summary>
    Public Overridable Function LeggiTabpeve() As Boolean
        Dim dtt As DataTable = DbTable("TABPEVE", "SELECT * FROM tabpeve WHERE codditt = @p0", strDittaCorrente)
        dtrTabpeve = If(dtt.Rows.Count > 0, dtt.Rows(0), Nothing)
        Return dtrTabpeve IsNot Nothing
    End Function
#End Region

#Region " Chiamata: apertura, salvataggio, cancellazione "
    ''' <summary>Loads call lCodice (-1 = a new call with defaults) into a new dsShared with every table of the call and hands it back in ds.
    ''' A code that does not exist gives an empty NNCHIAM and True.</summary>
    Public Overridable Function ApriChiamata(ByVal lCodice As Integer, ByRef ds As DataSet) As Boolean
        Dim dtt As DataTable
        bChiaCaricamento = True
        Try
            ' The query supplies the column layout; for a new call (-1) the row is built by
            ' ChiaNuovaRiga below.
            dtt = DbTable("NNCHIAM", "SELECT * FROM nnchiam WHERE codditt = @p0 AND op_codchia = @p1", strDittaCorrente, lCodice)
            ' The display columns are added before the rows are filled. Their xx_ names keep them
            ' out of ChiaScrivi, which writes only codditt and op_* columns.
            For i As Integer = 0 To aChiaDescr.GetUpperBound(0)
                dtt.Columns.Add(aChiaDescr(i, 1), GetType(String))
            Next
            For i As Integer = 0 To aChiaOre.GetUpperBound(0)
                dtt.Columns.Add(aChiaOre(i, 1), GetType(Decimal))
            Next

            If lCodice = -1 Then dtt.Rows.Add(ChiaNuovaRiga(dtt))
            For Each dtr As DataRow In dtt.Rows
                For i As Integer = 0 To aChiaDescr.GetUpperBound(0)
                    ' Each code gets its description from its own query; a null, blank or "0" code
                    ' gives "" without a query.
                    dtr(aChiaDescr(i, 1)) = ChiaDescrizione(aChiaDescr(i, 2), dtr(aChiaDescr(i, 0)))
                Next
                For i As Integer = 0 To aChiaOre.GetUpperBound(0)
                    dtr(aChiaOre(i, 1)) = ChiaOra(dtr(aChiaOre(i, 0)))
                Next
            Next
            ' This marks the loaded row, including a new row, as Unchanged, so the filled
            ' descriptions and times do not count as edits. A new call is therefore saved through
            ' strEditMode = "I", not through RowState.
            dtt.AcceptChanges()

            ' Only an existing row of a positive code becomes the open call. For example, 57 with
            ' a row gives 57, while 57 with no row, or -1, gives 0.
            lCodchia = If(dtt.Rows.Count > 0 And lCodice > 0, lCodice, 0)
            If lCodchia <> 0 Then nCodiceChiamata = lCodchia

            ' The previous dsShared is replaced on each open. The handlers are attached only after
            ' the row is filled and accepted.
            dsShared = New DataSet("GCHI")
            dsShared.Tables.Add(dtt)
            AddHandler dtt.ColumnChanging, AddressOf NnchiamColumnChanging
            AddHandler dtt.ColumnChanged, AddressOf NnchiamColumnChanged

            ' The detail openers run after dsShared has been replaced, so they see the new call's
            ' code in lCodchia.
            ApriDettagliAttivita()
            ApriDettagliRicambi()

            bHasChanges = False
            ds = dsShared
            Return True
        Finally
            ' In the Finally block, so loading mode is left even when a query throws.
            bChiaCaricamento = False
        End Try
    End Function

    ' A new NNCHIAM row: empty values, then the defaults of a new call.
    Private Function ChiaNuovaRiga(ByVal dtt As DataTable) As DataRow
        Dim dtr As DataRow = dtt.NewRow
        Dim dttOra As Date = Now
        ' Strings get "" (or "N" for the aChiaFlag columns). Date and Object columns stay DBNull;
        ' every other type gets 0.
        For Each col As DataColumn In dtt.Columns
            If col.DataType Is GetType(String) Then
                dtr(col) = If(Array.IndexOf(aChiaFlag, col.ColumnName.ToLower) >= 0, "N", "")
            ElseIf col.DataType IsNot GetType(Date) And col.DataType IsNot GetType(Object) Then
                dtr(col) = 0
            End If
        Next
        dtr!codditt = strDittaCorrente
        dtr!op_codchia = 0
        ' Priority 1 is the "normale" level, between the accepted values 0.5 and 2.
        dtr!op_prior = 1D
        dtr!op_status = "A"
        ' Seconds are dropped, so the hh.mm field reproduces the stored time exactly; for example
        ' 14:37:52 is stored as 14:37:00 and shown as 14.37.
        dtr!op_datchia = New Date(dttOra.Year, dttOra.Month, dttOra.Day, dttOra.Hour, dttOra.Minute, 0)
        dtr!op_codlead = nDagestCodlead
        dtr!op_opricc = lCodorgaoperat
        ' The technical manager of the latest call is proposed unless the option says otherwise.
        If Not bIgnoraRecentResp Then
            ' Ordering by code descending with LIMIT 1 picks the manager of the highest-numbered
            ' call that has one.
            dtr!op_opresp = NTSCInt(DbScalar("SELECT op_opresp FROM nnchiam WHERE codditt = @p0 AND op_opresp <> 0 ORDER BY op_codchia DESC LIMIT 1", strDittaCorrente))
        End If
        Return dtr
    End Function

    ''' <summary>Checks and writes the call header in one transaction: a new call ("I") gets the next number (MAX+1 per company),
    ''' otherwise the row is updated when it changed. False (after a message) when a required field is missing.</summary>
    Public Overridable Function SalvaChiamata(ByVal ds As DataSet) As Boolean
        Dim dtr As DataRow
        ' The code the call had before saving (0 for a new call). It is used to renumber the
        ' detail rows and to restore state if the transaction fails.
        Dim lOld As Integer = lCodchia
        Dim lNew As Integer = 0
        Dim bInsert As Boolean = (strEditMode = "I")

        ' An empty header table fails without a message.
        If ds.Tables("NNCHIAM").Rows.Count = 0 Then Return False
        dtr = ds.Tables("NNCHIAM").Rows(0)

        ' The required fields and the spare parts are checked before the transaction starts, so a
        ' refused save writes nothing.
        If NTSCInt(dtr!op_codlead) = 0 Then oApp.MsgBoxErr("Indicare un codice Lead valido.") : Return False
        If NTSCStr(dtr!op_oggetto).Trim = "" Then oApp.MsgBoxErr("Oggetto chiamata obbligatorio.") : Return False
        If NTSCInt(dtr!op_codtchi) = 0 Then oApp.MsgBoxErr("Indicare un codice Tipo chiamata valido.") : Return False
        If IsDBNull(dtr!op_datchia) Then oApp.MsgBoxErr("Indicare la data della chiamata.") : Return False
        If Not ControllaDettagliRicambi() Then Return False

        DbBegin()
        ' Suppresses validation of the code and company written below. ColumnChanged still sets
        ' bHasChanges, which is cleared again after the commit.
        bChiaInterno = True
        Try
            If bInsert Then
                ' The number is taken inside the transaction. For example, a highest existing code
                ' of 120 gives 121; a company with no calls gives 1.
                lNew = NTSCInt(DbScalar("SELECT IFNULL(MAX(op_codchia), 0) + 1 FROM nnchiam WHERE codditt = @p0", strDittaCorrente))
                dtr!codditt = strDittaCorrente
                dtr!op_codchia = lNew
                ChiaScrivi(dtr, True)
                ' The header is written first, then every detail row still carrying the
                ' provisional code is moved to the new one.
                ChiaRinumera(lOld, lNew)
                lCodchia = lNew
                nCodiceChiamata = lNew
            ElseIf bHasChanges Or dtr.RowState <> DataRowState.Unchanged Then
                ChiaScrivi(dtr, False)
            End If
            SalvaDettagliRicambi()
            ' Details and billing are written in the same transaction, so a failure in them also
            ' undoes the header.
            SalvaFatturatoAttivita(ds)
            DbCommit()
            bHasChanges = False
            Return True
        Catch
            DbRollback()
            ' On a single-line If, both statements depend on bInsert. The row returns to code 0
            ' and lCodchia to its old value, so a retry inserts again.
            If bInsert Then dtr!op_codchia = 0 : lCodchia = lOld
            ' The original exception is rethrown after the rollback.
            Throw
        Finally
            bChiaInterno = False
        End Try
    End Function

    ' INSERT or UPDATE of the stored columns (codditt and op_*) of the row.
    Private Sub ChiaScrivi(ByVal dtr As DataRow, ByVal bInsert As Boolean)
        Dim lstCol As New List(Of String)
        Dim lstVal As New List(Of Object)
        For Each col As DataColumn In dtr.Table.Columns
            Dim s As String = col.ColumnName.ToLower
            ' Only stored columns are written; the xx_ display columns and any other added columns
            ' are skipped.
            If s <> "codditt" And Not s.StartsWith("op_") Then Continue For
            ' The keys are left out of the SET list because they identify the row in the WHERE
            ' clause.
            If Not bInsert And (s = "codditt" Or s = "op_codchia") Then Continue For
            lstCol.Add(s)
            lstVal.Add(dtr(col))
        Next
        If bInsert Then
            Dim aPar(lstCol.Count - 1) As String
            ' Placeholders follow column order; for example, three columns give "@p0, @p1, @p2".
            For i As Integer = 0 To lstCol.Count - 1 : aPar(i) = "@p" & i : Next
            DbExec("INSERT INTO nnchiam (" & String.Join(", ", lstCol) & ") VALUES (" & String.Join(", ", aPar) & ")", lstVal.ToArray)
        Else
            Dim aSet(lstCol.Count - 1) As String
            For i As Integer = 0 To lstCol.Count - 1 : aSet(i) = lstCol(i) & " = @p" & i : Next
            ' The key values go after the SET values. With n SET columns, the company is @pn and
            ' the code @p(n+1); for example, 40 columns use @p40 and @p41.
            lstVal.Add(strDittaCorrente)
            lstVal.Add(NTSCInt(dtr!op_codchia))
            DbExec("UPDATE nnchiam SET " & String.Join(", ", aSet) & " WHERE codditt = @p" & lstCol.Count & _
                   " AND op_codchia = @p" & (lstCol.Count + 1), lstVal.ToArray)
        End If
    End Sub

    ' A new call's code reaches the rows of the other tables of dsShared that were written with the provisional code
    ' (in memory and in the database table of the same name).
    Private Sub ChiaRinumera(ByVal lOld As Integer, ByVal lNew As Integer)
        For Each dtt As DataTable In dsShared.Tables
            ' The header was already written with the new code by ChiaScrivi.
            If dtt.TableName.ToUpper = "NNCHIAM" Then Continue For
            For Each col As DataColumn In dtt.Columns
                ' Any column whose name ends in _codchia is treated as a reference to the call.
                If Not col.ColumnName.ToLower.EndsWith("_codchia") Then Continue For
                For Each dtr As DataRow In dtt.Rows
                    ' Deleted rows are skipped because reading their current values raises an
                    ' exception. For example, rows with 0 move to 121.
                    If dtr.RowState <> DataRowState.Deleted AndAlso NTSCInt(dtr(col)) = lOld Then dtr(col) = lNew
                Next
                For Each strTab As String In New String() {dtt.TableName.ToLower, "nn" & dtt.TableName.ToLower}
                    If NTSCInt(DbScalar("SELECT COUNT(*) FROM pragma_table_info(@p0) WHERE name = @p1", strTab, col.ColumnName.ToLower)) > 0 Then
                        ' The column name comes from the DataColumn; the values are passed as
                        ' parameters.
                        DbExec("UPDATE " & strTab & " SET " & col.ColumnName & " = @p0 WHERE codditt = @p1 AND " & col.ColumnName & " = @p2", lNew, strDittaCorrente, lOld)
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>Deletes the open call with its activities, spare parts and serials in one transaction.</summary>
    Public Overridable Function DeleteChiamata(ByVal ds As DataSet) As Boolean
        ' With no saved call open there is nothing to delete.
        If lCodchia <= 0 Then Return False
        DbBegin()
        Try
            ' Activities and spare parts are deleted before the header, all inside one
            ' transaction.
            CancellaDettagliAttivita()
            CancellaDettagliRicambi()
            DbExec("DELETE FROM nnchiam WHERE codditt = @p0 AND op_codchia = @p1", strDittaCorrente, lCodchia)
            DbCommit()
        Catch
            DbRollback()
            Throw
        End Try
        ' Call state is cleared only after a successful commit; on failure it is left as it was.
        lCodchia = 0
        bHasChanges = False
        Return True
    End Function
#End Region

#Region " Gestione modifiche su NNCHIAM "
    ' Refuses a value that fails validation by putting back the value held before the edit (the *Prev fields).
    Private Sub NnchiamColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        ' Values written during loading or by this code itself are not validated.
        If bChiaCaricamento Or bChiaInterno Then Return
        Dim strCol As String = e.Column.ColumnName.ToLower
        Select Case strCol
            Case "op_prior"
                Dim d As Decimal = NTSCDec(e.ProposedValue)
                ' Only 0.5, 1 and 2 are accepted. For example, 3 shows the message and is replaced
                ' by strPriorPrev, or by the current value when strPriorPrev is "". A blank entry
                ' is replaced the same way, without a message.
                If d <> 0.5D And d <> 1D And d <> 2D Then
                    If NTSCStr(e.ProposedValue).Trim <> "" Then oApp.MsgBoxErr("Priorità non valida.")
                    ' CObj gives both branches of If the type Object.
                    e.ProposedValue = If(strPriorPrev <> "", CObj(NTSCDec(strPriorPrev)), e.Row(e.Column))
                End If
            Case "op_datchia", "op_datscad", "op_datchiu"
                ' Substring(6) removes "op_dat"; for example, op_scad… gives "scad", so the time
                ' column is xx_orascad.
                Dim strOra As String = "xx_ora" & strCol.Substring(6)
                If IsDBNull(e.ProposedValue) OrElse e.ProposedValue Is Nothing OrElse NTSCStr(e.ProposedValue).Trim = "" Then
                    ' Only the call date is required; the due and closing dates may be cleared.
                    If strCol <> "op_datchia" Then Return
                    ' The call date is required: back to the value it had when the call was opened.
                    oApp.MsgBoxErr("La data della chiamata è obbligatoria.")
                    If strDatchiaPrev <> "" Then
                        ' The restored date takes dOrachiaPrev as its time, or 00.00 when that is
                        ' -1 (meaning no value).
                        e.ProposedValue = ChiaConOra(NTSCDate(strDatchiaPrev), If(dOrachiaPrev >= 0, dOrachiaPrev, 0D))
                    Else
                        e.ProposedValue = e.Row(e.Column)
                    End If
                    Return
                End If
                Dim dtt As Date = NTSCDate(e.ProposedValue)
                ' A date typed without time keeps the time shown in its hh.mm field.
                If dtt.TimeOfDay.Ticks = 0 Then e.ProposedValue = ChiaConOra(dtt, NTSCDec(e.Row(strOra)))
            Case "xx_orachia", "xx_orascad", "xx_orachiu"
                If Not ChiaOraValida(NTSCDec(e.ProposedValue)) Then
                    oApp.MsgBoxErr("Ora non valida (hh.mm).")
                    ' Only the call time has a remembered previous value; the other times fall
                    ' back to their current value.
                    If strCol = "xx_orachia" And dOrachiaPrev >= 0 Then
                        e.ProposedValue = dOrachiaPrev
                    Else
                        e.ProposedValue = e.Row(e.Column)
                    End If
                End If
        End Select
    End Sub

    ' Marks the call changed, refreshes descriptions and hh.mm fields, and tells the form about lead/type changes.
    Private Sub NnchiamColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If bChiaCaricamento Then Return
        ' Even this code's own writes mark the call changed; only the cascade below is skipped for
        ' them.
        bHasChanges = True
        If bChiaInterno Then Return
        Dim strCol As String = e.Column.ColumnName.ToLower
        Dim dtr As DataRow = e.Row
        ' Guards the writes below: ColumnChanging skips them, and the re-entered ColumnChanged
        ' returns at the previous check.
        bChiaInterno = True
        Try
            For i As Integer = 0 To aChiaDescr.GetUpperBound(0)
                If aChiaDescr(i, 0) = strCol Then dtr(aChiaDescr(i, 1)) = ChiaDescrizione(aChiaDescr(i, 2), dtr(strCol))
            Next
            For i As Integer = 0 To aChiaOre.GetUpperBound(0)
                ' A date change refreshes its hh.mm field. An hh.mm change moves the date's time
                ' part, for example 14.05 to 14:05. A null date is left alone.
                If aChiaOre(i, 0) = strCol Then dtr(aChiaOre(i, 1)) = ChiaOra(dtr(strCol))
                If aChiaOre(i, 1) = strCol AndAlso Not IsDBNull(dtr(aChiaOre(i, 0))) Then
                    dtr(aChiaOre(i, 0)) = ChiaConOra(CDate(dtr(aChiaOre(i, 0))), NTSCDec(dtr(strCol)))
                End If
            Next
            Select Case strCol
                Case "op_status"
                    ' Closing statuses get a closing date when none was given.
                    If (NTSCStr(dtr!op_status) = "C" Or NTSCStr(dtr!op_status) = "Z") And IsDBNull(dtr!op_datchiu) Then
                        dtr!op_datchiu = ChiaAdesso()
                        dtr!xx_orachiu = ChiaOra(dtr!op_datchiu)
                    End If
            End Select
        Finally
            bChiaInterno = False
        End Try
        ' The remote events are raised after bChiaInterno is cleared. The type-change check only
        ' runs while the call is new ("I").
        If strCol = "op_codlead" Then ThrowRemoteEvent("CAMBIOLEA:", "")
        If strCol = "op_codtchi" And strEditMode = "I" Then ThrowRemoteEvent("CHECKCHIAM", "")
    End Sub
#End Region

#Region " Elenchi e status "
    ''' <summary>FRMCSGCH2's list (table NNCHIAM, op_prior as text) of the open calls of lCodorgaoperat: the calls assigned
    ''' to him and those with a planned activity of his still to do. False = none.</summary>
    Public Overridable Function ApriElencoChiamate(ByRef ds As DataSet) As Boolean
        ' The priority is shown as text: 0.5 becomes bassa, 2 becomes alta, and 1 becomes normale.
        ' The @p1 operator matches either the person in charge or a pending planned activity
        ' (ap_flevas not "S"). Rows are sorted with higher priority first, then oldest.
        Dim dtt As DataTable = DbTable("NNCHIAM", _
            "SELECT n.op_codchia, CASE WHEN n.op_prior < 1 THEN 'bassa' WHEN n.op_prior > 1 THEN 'alta' ELSE 'normale' END AS op_prior, " & _
            "IFNULL(l.le_descr1, '') AS xx_codlead, n.op_oggetto, IFNULL(a.ar_descr, '') AS xx_descr, IFNULL(l.le_citta, '') AS xx_citta, " & _
            "IFNULL(l.le_indir, '') AS xx_indir, IFNULL(p.tb_desprob, '') AS xx_desprob, n.op_status, IFNULL(l.le_telef, '') AS xx_telef, " & _
            "n.op_codart, n.op_matric1, n.op_codlead, n.op_note " & _
            "FROM nnchiam n LEFT JOIN leads l ON l.codditt = n.codditt AND l.le_codlead = n.op_codlead " & _
            "LEFT JOIN artico a ON a.codditt = n.codditt AND a.ar_codart = n.op_codart " & _
            "LEFT JOIN tabprob p ON p.codditt = n.codditt AND p.tb_codprob = n.op_codprob " & _
            "WHERE n.codditt = @p0 AND n.op_status NOT IN ('C', 'Z') AND (n.op_opinc = @p1 OR EXISTS (SELECT 1 FROM attprevc v " & _
            "WHERE v.codditt = n.codditt AND v.ap_codchia = n.op_codchia AND v.ap_opinc = @p1 AND v.ap_flevas <> 'S')) " & _
            "ORDER BY n.op_prior DESC, n.op_datchia, n.op_codchia", strDittaCorrente, lCodorgaoperat)
        ' A new dataset is built on each call, independent of dsShared.
        ds = New DataSet("CHIA")
        ds.Tables.Add(dtt)
        Return dtt.Rows.Count > 0
    End Function

    ''' <summary>FRMCSGCHI's filter list FILTRI: one row per call and planned activity matching the filters (0 / "" = any).</summary>
    Public Overridable Function GetDataGriFilt(ByVal strDataDa As String, ByVal strDataA As String, ByVal nTipoatt As Integer, _
                                               ByVal nTipochia As Integer, ByVal lLead As Integer, ByVal strStatus As String, _
                                               ByVal nZona As Integer, ByVal lOperat As Integer, ByRef ds As DataSet) As Boolean
        ' Each filter adds its value to lstArg, and the parameter number is the value's position
        ' in the list.
        Dim strWhere As String = "n.codditt = @p0"
        Dim lstArg As New List(Of Object) From {strDittaCorrente}
        ' The cache lives for this call only, so each code is queried at most once per list.
        Dim oCache As New Dictionary(Of String, String)
        Dim dtt As DataTable

        If NTSCStr(strDataDa).Trim <> "" Then ChiaFiltro(strWhere, lstArg, "n.op_datchia >= @p", NTSCDate(strDataDa).Date)
        ' The end date is exclusive at the next midnight, so the whole last day is included. The
        ' start date is inclusive from 00:00.
        If NTSCStr(strDataA).Trim <> "" Then ChiaFiltro(strWhere, lstArg, "n.op_datchia < @p", NTSCDate(strDataA).Date.AddDays(1))
        ' This condition is on the LEFT JOINed activity, so calls without an activity drop out
        ' when it is given.
        If nTipoatt <> 0 Then ChiaFiltro(strWhere, lstArg, "v.ap_codtaco = @p", nTipoatt)
        If nTipochia <> 0 Then ChiaFiltro(strWhere, lstArg, "n.op_codtchi = @p", nTipochia)
        If lLead <> 0 Then ChiaFiltro(strWhere, lstArg, "n.op_codlead = @p", lLead)
        If NTSCStr(strStatus).Trim <> "" Then ChiaFiltro(strWhere, lstArg, "n.op_status = @p", NTSCStr(strStatus).Trim)
        If nZona <> 0 Then ChiaFiltro(strWhere, lstArg, "l.le_zona = @p", nZona)
        If lOperat <> 0 Then
            lstArg.Add(lOperat)
            ' One parameter serves both columns; for example, with three earlier values, both use
            ' @p3.
            strWhere &= " AND (n.op_opinc = @p" & (lstArg.Count - 1) & " OR v.ap_opinc = @p" & (lstArg.Count - 1) & ")"
        End If

        ' The join yields one row per planned activity; a call without activities gives one row
        ' with null ap_ values.
        dtt = DbTable("FILTRI", "SELECT n.*, v.ap_codattp AS op_apcodattp, v.ap_confermato AS op_apconfermato, v.ap_oggetto AS op_apoggetto, " & _
            "v.ap_dataprev AS op_apdataprev, v.ap_oraprev AS op_aporaprev, v.ap_opinc AS op_apopinc, v.ap_persona AS op_appersona, " & _
            "v.ap_luogo AS op_apluogo, v.ap_seqgiro AS op_apseqgiro, v.ap_note AS op_apnote " & _
            "FROM nnchiam n LEFT JOIN attprevc v ON v.codditt = n.codditt AND v.ap_codchia = n.op_codchia " & _
            "LEFT JOIN leads l ON l.codditt = n.codditt AND l.le_codlead = n.op_codlead " & _
            "WHERE " & strWhere & " ORDER BY n.op_datchia, n.op_codchia, v.ap_codattp", lstArg.ToArray)

        dtt.Columns.Add("op_quant", GetType(Decimal))
        dtt.Columns.Add("op_apunmis", GetType(String))
        dtt.Columns.Add("op_orascad", GetType(Decimal))
        dtt.Columns.Add("op_apdesopinc", GetType(String))
        ' op_des* of every description but the last (nnp_fattantic)
        For i As Integer = 0 To aChiaDescr.GetUpperBound(0) - 1
            dtt.Columns.Add("op_des" & aChiaDescr(i, 0).Substring(3), GetType(String))
        Next
        For Each dtr As DataRow In dtt.Rows
            dtr!op_quant = 0D
            dtr!op_apunmis = ""
            dtr!op_orascad = ChiaOra(dtr!op_datscad)
            If Not IsDBNull(dtr!op_aporaprev) Then dtr!op_aporaprev = ConvOra100Ora60(NTSCDec(dtr!op_aporaprev))
            dtr!op_apdesopinc = ChiaDescrizione(SQL_ORGANIG, dtr!op_apopinc, oCache)
            For i As Integer = 0 To aChiaDescr.GetUpperBound(0) - 1
                dtr("op_des" & aChiaDescr(i, 0).Substring(3)) = ChiaDescrizione(aChiaDescr(i, 2), dtr(aChiaDescr(i, 0)), oCache)
            Next
        Next
        dtt.AcceptChanges()

        If ds Is Nothing Then ds = New DataSet
        ' An earlier FILTRI table is replaced, while other tables of the caller's dataset are
        ' kept.
        If ds.Tables.Contains("FILTRI") Then ds.Tables.Remove("FILTRI")
        ds.Tables.Add(dtt)
        ' True is returned even when no row matches.
        Return True
    End Function

    Private Sub ChiaFiltro(ByRef strWhere As String, ByVal lstArg As List(Of Object), ByVal strCond As String, ByVal oVal As Object)
        lstArg.Add(oVal)
        ' strCond ends in "@p" and receives the value's index. For example, with one value already
        ' present, the new one becomes @p1.
        strWhere &= " AND " & strCond & (lstArg.Count - 1)
    End Sub

    ''' <summary>Writes the status chosen in FRMCSASST on a call that is not open; closing statuses (C/Z) also set the closing date.</summary>
    Public Overridable Function AggiornaStatusChiamata(ByVal lCodice As Integer, ByVal strStatus As String, ByVal drChia As DataRow) As Boolean
        Dim n As Integer
        ' The closing date is always overwritten with the current minute here, unlike the edit
        ' handler, which sets it only when empty.
        If strStatus = "C" Or strStatus = "Z" Then
            n = DbExec("UPDATE nnchiam SET op_status = @p0, op_datchiu = @p1 WHERE codditt = @p2 AND op_codchia = @p3", _
                       strStatus, ChiaAdesso(), strDittaCorrente, lCodice)
        Else
            n = DbExec("UPDATE nnchiam SET op_status = @p0 WHERE codditt = @p1 AND op_codchia = @p2", strStatus, strDittaCorrente, lCodice)
        End If
        ' No updated row (an unknown code) means False, and drChia is left untouched.
        If n = 0 Then Return False
        ' The caller's row is updated only if it has a status column.
        If drChia IsNot Nothing AndAlso drChia.Table.Columns.Contains("op_status") Then drChia!op_status = strStatus
        Return True
    End Function

    ''' <summary>Another open call (not C/Z) of the same lead, and of the same type, article and serial when given. True = found (dt filled).</summary>
    Public Overridable Function CheckEsistenzaChiamataAperta(ByVal lCodlead As Integer, ByVal strCodart As String, ByVal strMatric As String, _
                                                             ByVal nCodtchi As Integer, ByRef dt As DataTable) As Boolean
        ' Without a lead no search is made, and dt is left as passed.
        If lCodlead = 0 Then Return False
        Dim strWhere As String = "n.codditt = @p0 AND n.op_codlead = @p1 AND n.op_status NOT IN ('C', 'Z') AND n.op_codchia <> @p2"
        ' The open call is excluded by lCodchia. For an unsaved call this is 0, which excludes
        ' nothing.
        Dim lstArg As New List(Of Object) From {strDittaCorrente, lCodlead, lCodchia}
        If nCodtchi <> 0 Then ChiaFiltro(strWhere, lstArg, "n.op_codtchi = @p", nCodtchi)
        If NTSCStr(strCodart).Trim <> "" Then ChiaFiltro(strWhere, lstArg, "n.op_codart = @p", strCodart.Trim)
        If NTSCStr(strMatric).Trim <> "" Then ChiaFiltro(strWhere, lstArg, "n.op_matric1 = @p", strMatric.Trim)
        dt = DbTable("NNCHIAM", "SELECT n.op_codchia, n.op_oggetto, n.op_codtchi, IFNULL(t.tb_destchi, '') AS tb_destchi, IFNULL(a.ar_descr, '') AS ar_descr " & _
                     "FROM nnchiam n LEFT JOIN tabtchi t ON t.codditt = n.codditt AND t.tb_codtchi = n.op_codtchi " & _
                     "LEFT JOIN artico a ON a.codditt = n.codditt AND a.ar_codart = n.op_codart " & _
                     "WHERE " & strWhere & " ORDER BY n.op_codchia DESC", lstArg.ToArray)
        Return dt.Rows.Count > 0
    End Function

    ''' <summary>Release date of the serial (NNMATRICS.rl_dtrilascio) into strDataTmp as a short date; left "" when unknown.</summary>
    Public Overridable Sub RitornaDataRilascio(ByVal strCodart As String, ByVal strMatric As String)
        ' Both article and serial are required for the look-up.
        If NTSCStr(strCodart).Trim = "" Or NTSCStr(strMatric).Trim = "" Then Return
        Dim o As Object = DbScalar("SELECT rl_dtrilascio FROM nnmatrics WHERE codditt = @p0 AND rl_codart = @p1 AND rl_matric = @p2", _
                                   strDittaCorrente, strCodart.Trim, strMatric.Trim)
        If o Is Nothing OrElse NTSCStr(o).Trim = "" Then Return
        ' A year up to 1900 is treated as no date, and strDataTmp is not written.
        If NTSCDate(o).Year <= 1900 Then Return
        ' The short date follows the current culture.
        strDataTmp = NTSCDate(o).ToShortDateString
    End Sub
#End Region

#Region " Utilità "
    Private Function ChiaDescrizione(ByVal strSql As String, ByVal oCodice As Object, Optional ByVal oCache As Dictionary(Of String, String) = Nothing) As String
        ' A null, blank or "0" code means no description, and no query is made.
        If IsDBNull(oCodice) OrElse oCodice Is Nothing OrElse NTSCStr(oCodice).Trim = "" OrElse NTSCStr(oCodice).Trim = "0" Then Return ""
        ' The key joins query and code, so the same code in different tables is cached separately.
        Dim strKey As String = strSql & "|" & NTSCStr(oCodice)
        If oCache IsNot Nothing AndAlso oCache.ContainsKey(strKey) Then Return oCache(strKey)
        Dim s As String = NTSCStr(DbScalar(strSql, strDittaCorrente, oCodice)).Trim
        If oCache IsNot Nothing Then oCache(strKey) = s
        Return s
    End Function

    Private Shared Function ChiaAdesso() As Date
        Dim d As Date = Now
        ' Seconds and fractions are dropped to match the hh.mm precision.
        Return New Date(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0)
    End Function

    ' hh.mm of a date's time (0 when no date)
    Private Shared Function ChiaOra(ByVal o As Object) As Decimal
        If o Is Nothing OrElse IsDBNull(o) Then Return 0D
        Dim d As Date = NTSCDate(o)
        ' Minutes become hundredths; for example, 14:05 gives 14.05 and 9:30 gives 9.30.
        Return d.Hour + d.Minute / 100D
    End Function

    Private Shared Function ChiaOraValida(ByVal dOra As Decimal) As Boolean
        Dim nOre As Decimal = Decimal.Truncate(dOra)
        ' 23.59 passes; 24.00, 10.60 and any negative value fail.
        Return dOra >= 0 And nOre <= 23 And (dOra - nOre) * 100D < 60D
    End Function

    Private Shared Function ChiaConOra(ByVal d As Date, ByVal dOra As Decimal) As Date
        Dim nOre As Decimal = Decimal.Truncate(dOra)
        ' The input's own time is discarded. For example, 14.05 adds 14 hours and 5 minutes to
        ' midnight of that day.
        Return d.Date.AddHours(CDbl(nOre)).AddMinutes(CDbl(Decimal.Round((dOra - nOre) * 100D)))
    End Function
#End Region

End Class
