' Spare parts of the call (RICAMBI / NNRICAMBI), its serial numbers (NNCHIMAT, register NNMATRICS)
' and the warehouse/order documents made from the parts.
Partial Public Class CLECSGCHI
    ''' <summary>
    ''' Handlers of the "NUOVONUOS:" event raised by ScaricaRicambi fill these three fields.
    ''' ScaricaRicambi clears them just before raising it, so after the event a blank type or a year
    ''' of 0 means no document was chosen.
    ''' </summary>
    Public strNuosTipork As String = ""
    Public nNuosAnno As Integer
    Public strNuosSerie As String = ""
    Public strDchiCodartOut As String = ""
    Public strDchiMatricOut As String = ""
    Public strVdmgCodart As String = ""
    Public strVdmgMatric As String = ""

    ' Rows changed since their last save: the forms call AcceptChanges freely, so RowState is not enough.
    Private hsRicDirty As New HashSet(Of DataRow)
    ''' <summary>
    ''' Holds the same kind of set for NNCHIMAT. It is emptied on load and after a successful
    ''' DchiSalva; DchiRipristina removes the single row it restores.
    ''' </summary>
    Private hsDchiDirty As New HashSet(Of DataRow)
    ''' <summary>
    ''' While True, RicambiColumnChanged ignores every change. Lookups, computed values and restored
    ''' data written by code therefore neither mark a row dirty nor trigger another lookup or
    ''' recomputation. DchiColumnChanged does not read it.
    ''' </summary>
    Private bRicNoTrack As Boolean

#Region "Loading / deleting (hooks)"
    ''' <summary>
    ''' Rebuilds RICAMBI and NNCHIMAT in dsShared from the database for the current company and
    ''' lCodchia, replacing tables of the same name. It also clears both dirty sets, so unsaved
    ''' edits in the old tables are dropped.
    ''' </summary>
    Friend Sub ApriDettagliRicambi()
        If dsShared Is Nothing Then dsShared = New DataSet
        ' DbTable turns Long columns into Integer and Double into Decimal. RicDefaults and
        ' RicDbVal only test for Integer and Decimal, so they depend on that mapping.
        Dim dtt As DataTable = DbTable("RICAMBI", "SELECT * FROM nnricambi WHERE codditt = @p0 AND ri_codchia = @p1 ORDER BY ri_codrica", strDittaCorrente, lCodchia)
        ' The xx_ columns exist only in memory. RicScriviRiga never writes a column whose name
        ' starts with xx_, and both ColumnChanged handlers ignore them.
        For Each strCol As String In New String() {"xx_seleziona", "xx_codiva", "xx_controp", "xx_contropco", "xx_causale", "xx_codmaga", "xx_contoca", "xx_codcena", "xx_commeca", "xx_codcfam", "xx_motipork", "xx_mmtipork", "xx_mmtiporkf"}
            dtt.Columns.Add(strCol, GetType(String))
        Next
        ' Runs after the xx_ columns are added, so those columns also default to "".
        RicDefaults(dtt)
        ' Set after RicDefaults so these flag columns default to "N" instead of the "" just given
        ' to every string column.
        For Each strCol As String In New String() {"ri_fatturato", "ri_scamat", "ri_genimp", "ri_conferm", "xx_seleziona"}
            dtt.Columns(strCol).DefaultValue = "N"
        Next
        dtt.Columns("ri_tipoadde").DefaultValue = " "
        ' Each loaded row costs three DbScalar lookups in RicFillXx: cost centre, family and job
        ' descriptions.
        For Each dr As DataRow In dtt.Rows
            RicFillXx(dr)
        Next
        ' Marks the xx_ values just filled as not changed, so every loaded row starts Unchanged.
        dtt.AcceptChanges()
        ' The handlers are attached only after loading, so neither filling nor AcceptChanges adds
        ' rows to the dirty set or runs the lookups.
        AddHandler dtt.TableNewRow, AddressOf RicambiNewRow
        AddHandler dtt.ColumnChanged, AddressOf RicambiColumnChanged
        hsRicDirty.Clear()
        ' A table left from an earlier load is taken out of the data set. Its handlers stay on
        ' that detached object.
        If dsShared.Tables.Contains("RICAMBI") Then dsShared.Tables.Remove("RICAMBI")
        dsShared.Tables.Add(dtt)

        dtt = DbTable("NNCHIMAT", "SELECT * FROM nnchimat WHERE codditt = @p0 AND cm_codchia = @p1 ORDER BY instid", strDittaCorrente, lCodchia)
        dtt.Columns.Add("xx_codart", GetType(String))
        RicDefaults(dtt)
        For Each dr As DataRow In dtt.Rows
            ' xx_codart receives the article description (ar_descr), not the article code.
            dr("xx_codart") = RicDescrArt(NTSCStr(dr("cm_codart")))
        Next
        dtt.AcceptChanges()
        ' NNCHIMAT has no TableNewRow handler, so InsertTtnnchimat sets codditt and cm_codchia
        ' itself.
        AddHandler dtt.ColumnChanged, AddressOf DchiColumnChanged
        hsDchiDirty.Clear()
        If dsShared.Tables.Contains("NNCHIMAT") Then dsShared.Tables.Remove("NNCHIMAT")
        dsShared.Tables.Add(dtt)
    End Sub

    ''' <summary>
    ''' Deletes every stored part and serial of the call for the company, inside oTrans when one is
    ''' open. The RICAMBI and NNCHIMAT tables in dsShared are left as they are.
    ''' </summary>
    Friend Sub CancellaDettagliRicambi()
        DbExec("DELETE FROM nnricambi WHERE codditt = @p0 AND ri_codchia = @p1", strDittaCorrente, lCodchia)
        DbExec("DELETE FROM nnchimat WHERE codditt = @p0 AND cm_codchia = @p1", strDittaCorrente, lCodchia)
    End Sub

    ''' <summary>
    ''' String columns default to "", while Integer and Decimal columns default to a zero of their
    ''' own type through ChangeType. Other types, such as dates and Object columns, keep DBNull.
    ''' </summary>
    Private Sub RicDefaults(ByVal dtt As DataTable)
        For Each dc As DataColumn In dtt.Columns
            If dc.DataType Is GetType(String) Then
                dc.DefaultValue = ""
            ElseIf dc.DataType Is GetType(Integer) OrElse dc.DataType Is GetType(Decimal) Then
                dc.DefaultValue = Convert.ChangeType(0, dc.DataType)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the caller's bRicNoTrack and restores it at the end, so a call nested inside another
    ''' suppressed block does not switch tracking back on early.
    ''' </summary>
    Private Sub RicFillXx(ByVal dr As DataRow)
        Dim b As Boolean = bRicNoTrack
        bRicNoTrack = True
        If IsDBNull(dr("xx_seleziona")) OrElse NTSCStr(dr("xx_seleziona")) = "" Then dr("xx_seleziona") = "N"
        ' These xx_ fields copy the document type columns that RicambiCollega writes, and they are
        ' refreshed after each link.
        dr("xx_motipork") = NTSCStr(dr("ri_motipork"))
        dr("xx_mmtipork") = NTSCStr(dr("ri_mmtipork"))
        dr("xx_mmtiporkf") = NTSCStr(dr("ri_mmtiporkf"))
        ' The cost centre and job are looked up by integer code, the family by text code. Each key
        ' is converted to match its table.
        dr("xx_codcena") = NTSCStr(DbScalar("SELECT tb_descena FROM tabcena WHERE codditt = @p0 AND tb_codcena = @p1", strDittaCorrente, NTSCInt(dr("ri_codcena"))))
        dr("xx_codcfam") = NTSCStr(DbScalar("SELECT tb_descfam FROM tabcfam WHERE codditt = @p0 AND tb_codcfam = @p1", strDittaCorrente, NTSCStr(dr("ri_codcfam"))))
        dr("xx_commeca") = NTSCStr(DbScalar("SELECT co_descr FROM commess WHERE codditt = @p0 AND co_commeca = @p1", strDittaCorrente, NTSCInt(dr("ri_commeca"))))
        bRicNoTrack = b
    End Sub

    ''' <summary>
    ''' An empty code returns "" without a query. An unknown code gives whatever NTSCStr makes of
    ''' the missing scalar.
    ''' </summary>
    Private Function RicDescrArt(ByVal strCodart As String) As String
        If strCodart = "" Then Return ""
        Return NTSCStr(DbScalar("SELECT ar_descr FROM artico WHERE codditt = @p0 AND ar_codart = @p1", strDittaCorrente, strCodart))
    End Function

    ' New part: call, lead, current activity and operator.
    Private Sub RicambiNewRow(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
        ' Suppresses tracking for the defaults written here. The Finally block sets it back to
        ' False instead of restoring an earlier value.
        bRicNoTrack = True
        Try
            Dim dr As DataRow = e.Row
            dr("codditt") = strDittaCorrente
            dr("ri_codchia") = lCodchia
            ' The lead comes from the first NNCHIAM row only when that table exists, has a row and
            ' has op_codlead. Otherwise ri_codlead keeps its column default of 0.
            If dsShared.Tables.Contains("NNCHIAM") AndAlso dsShared.Tables("NNCHIAM").Rows.Count > 0 AndAlso dsShared.Tables("NNCHIAM").Columns.Contains("op_codlead") Then
                dr("ri_codlead") = NTSCInt(dsShared.Tables("NNCHIAM").Rows(0)("op_codlead"))
            End If
            ' Activity codes come from the first ATTIVIT row, and each column is checked
            ' separately, so either one may be copied alone.
            If dsShared.Tables.Contains("ATTIVIT") AndAlso dsShared.Tables("ATTIVIT").Rows.Count > 0 Then
                Dim drA As DataRow = dsShared.Tables("ATTIVIT").Rows(0)
                If drA.Table.Columns.Contains("ap_codattp") Then dr("ri_codattp") = NTSCInt(drA("ap_codattp"))
                If drA.Table.Columns.Contains("ac_codattc") Then dr("ri_codattc") = NTSCInt(drA("ac_codattc"))
            End If
            If oApp IsNot Nothing Then dr("ri_opnome") = NTSCStr(oApp.User)
        Finally
            bRicNoTrack = False
        End Try
    End Sub

    ''' <summary>
    ''' Every tracked change puts the row in hsRicDirty. A new article code pulls its description,
    ''' internal description and unit from artico. A change to a quantity, price or discount
    ''' recomputes the matching value.
    ''' </summary>
    Private Sub RicambiColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If bRicNoTrack OrElse e.Column.ColumnName.StartsWith("xx_") Then Return
        hsRicDirty.Add(e.Row)
        ' An article missing from artico leaves ri_descr, ri_desint and ri_unmis unchanged. When
        ' the three writes below are not suppressed, they re-enter this handler, only re-add the
        ' row to the set and match neither branch.
        If e.Column.ColumnName = "ri_codart" Then
            Dim dtt As DataTable = DbTable("ARTICO", "SELECT ar_descr, ar_desint, ar_unmis FROM artico WHERE codditt = @p0 AND ar_codart = @p1", strDittaCorrente, NTSCStr(e.Row("ri_codart")))
            If dtt.Rows.Count > 0 Then
                e.Row("ri_descr") = NTSCStr(dtt.Rows(0)("ar_descr"))
                e.Row("ri_desint") = NTSCStr(dtt.Rows(0)("ar_desint"))
                e.Row("ri_unmis") = NTSCStr(dtt.Rows(0)("ar_unmis"))
            End If
        ElseIf Array.IndexOf(New String() {"ri_quant", "ri_prezzo", "ri_quantfa", "ri_prezzofa", "ri_scontfa1", "ri_scontfa2", "ri_scontfa3", "ri_scontfa4", "ri_scontfa5", "ri_scontfa6"}, e.Column.ColumnName) >= 0 Then
            ' Value = quantity x price per ar_perqta units (the invoiced one less its six discounts), as the forms rebuild it.
            Dim dPerqta As Decimal = NTSCDec(DbScalar("SELECT ar_perqta FROM artico WHERE codditt = @p0 AND ar_codart = @p1", strDittaCorrente, NTSCStr(e.Row("ri_codart"))))
            ' A missing or zero ar_perqta leaves the stored value untouched, which also avoids
            ' dividing by zero.
            If dPerqta = 0 Then Return
            ' The side is chosen by the substring "fa": ri_quantfa, ri_prezzofa and ri_scontfa1 to
            ' ri_scontfa6 contain it, while ri_quant and ri_prezzo do not.
            Dim bFa As Boolean = e.Column.ColumnName.Contains("fa")
            ' Example: quantity 10, price 5 and ar_perqta 1 give 50; with ar_perqta 10 the same
            ' row gives 5.
            Dim dVal As Decimal = NTSCDec(e.Row(If(bFa, "ri_quantfa", "ri_quant"))) * NTSCDec(e.Row(If(bFa, "ri_prezzofa", "ri_prezzo"))) / dPerqta
            If bFa Then
                ' The discounts are applied one after another, not summed. From 50, a 10% discount
                ' gives 45, then 5% gives 42.75, and zero discounts leave the value unchanged.
                For i As Integer = 1 To 6
                    dVal = dVal / 100 * (100 - NTSCDec(e.Row("ri_scontfa" & i)))
                Next
            End If
            bRicNoTrack = True
            Try
                ' The value passes through ArrDbl with TrovaNdec(0) before it is stored. The write
                ' is suppressed so it does not re-enter this handler.
                e.Row(If(bFa, "ri_valorefa", "ri_valore")) = ArrDbl(dVal, New CLE__MENU(oApp).TrovaNdec(0))
            Finally
                bRicNoTrack = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' bRicNoTrack does not apply here. Every non-xx_ change, including those made by DchiSalva and
    ''' DchiRipristina, adds the row to hsDchiDirty.
    ''' </summary>
    Private Sub DchiColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If e.Column.ColumnName.StartsWith("xx_") Then Return
        hsDchiDirty.Add(e.Row)
        ' Keeps the shown description in line with the article code.
        If e.Column.ColumnName = "cm_codart" Then e.Row("xx_codart") = RicDescrArt(NTSCStr(e.Row("cm_codart")))
    End Sub
#End Region

#Region "Generic row writing"
    ''' <summary>
    ''' Turns a null cell into "" for strings and 0 for Integer or Decimal columns. Other types
    ''' return Nothing, which DbCommand sends as DBNull; a Decimal column's 0 goes out as an
    ''' Integer.
    ''' </summary>
    Private Function RicDbVal(ByVal o As Object, ByVal dc As DataColumn) As Object
        If o Is Nothing OrElse IsDBNull(o) Then
            If dc.DataType Is GetType(String) Then Return ""
            If dc.DataType Is GetType(Integer) OrElse dc.DataType Is GetType(Decimal) Then Return 0
            Return Nothing
        End If
        Return o
    End Function

    ' Inserts or updates one data-set row in strTable (its non-xx_ columns); strKeys = key columns after codditt.
    Private Sub RicScriviRiga(ByVal strTable As String, ByVal dr As DataRow, ByVal bInsert As Boolean, ByVal ParamArray strKeys() As String)
        ' The SET and VALUES lists take every column except xx_ ones, codditt and the keys, in
        ' table order. An UPDATE therefore never rewrites its own key.
        Dim lstCols As New List(Of DataColumn)
        For Each dc As DataColumn In dr.Table.Columns
            If Not dc.ColumnName.StartsWith("xx_") AndAlso dc.ColumnName <> "codditt" AndAlso Array.IndexOf(strKeys, dc.ColumnName) < 0 Then lstCols.Add(dc)
        Next
        Dim args As New List(Of Object)
        Dim strSql As String
        If bInsert Then
            ' Each parameter name uses args.Count before the value is added, so @pN always matches
            ' position N. Example with key ri_codrica and columns ri_codchia, ri_codart: INSERT
            ' INTO nnricambi (codditt, ri_codrica, ri_codchia, ri_codart) VALUES (@p0, @p1, @p2,
            ' @p3).
            Dim strCols As String = "codditt", strPar As String = "@p0"
            args.Add(strDittaCorrente)
            For Each strK As String In strKeys
                strCols &= ", " & strK : strPar &= ", @p" & args.Count : args.Add(RicDbVal(dr(strK), dr.Table.Columns(strK)))
            Next
            For Each dc As DataColumn In lstCols
                strCols &= ", " & dc.ColumnName : strPar &= ", @p" & args.Count : args.Add(RicDbVal(dr(dc), dc))
            Next
            strSql = "INSERT INTO " & strTable & " (" & strCols & ") VALUES (" & strPar & ")"
        Else
            ' Example with the same columns: UPDATE nnricambi SET ri_codchia = @p0, ri_codart =
            ' @p1 WHERE codditt = @p2 AND ri_codrica = @p3.
            Dim strSet As String = ""
            For Each dc As DataColumn In lstCols
                strSet &= If(strSet = "", "", ", ") & dc.ColumnName & " = @p" & args.Count : args.Add(RicDbVal(dr(dc), dc))
            Next
            strSql = "UPDATE " & strTable & " SET " & strSet & " WHERE codditt = @p" & args.Count : args.Add(strDittaCorrente)
            For Each strK As String In strKeys
                strSql &= " AND " & strK & " = @p" & args.Count : args.Add(RicDbVal(dr(strK), dr.Table.Columns(strK)))
            Next
        End If
        ' Runs inside oTrans when one is open, so it joins the caller's transaction.
        DbExec(strSql, args.ToArray())
    End Sub

    ' Runs a save step in the open transaction, or in its own one.
    Private Function RicInTrans(ByVal fn As Action) As Boolean
        ' Only the outermost call owns the transaction: it begins, commits or rolls back, and
        ' nested calls just join. Inner calls rethrow without rolling back, so the owner undoes
        ' everything. It returns True on success and otherwise throws.
        Dim bOwn As Boolean = oTrans Is Nothing
        If bOwn Then DbBegin()
        Try
            fn()
            If bOwn Then DbCommit()
            Return True
        Catch
            If bOwn Then DbRollback()
            Throw
        End Try
    End Function

    ' Rows changed or never stored; Nothing (after the message) when one lacks strReqCol.
    Private Function RicDaSalvare(ByVal dtt As DataTable, ByVal hsDirty As HashSet(Of DataRow), ByVal strKeyCol As String, ByVal strReqCol As String, ByVal strMsg As String) As List(Of DataRow)
        ' Deleted rows are skipped. A row is pending when its state is Added or Modified, it is in
        ' the dirty set, or its key is 0 (never stored). The first pending row with a blank
        ' required column shows strMsg and returns Nothing, so none of the rows is saved. With
        ' nothing pending the list is empty.
        Dim lst As New List(Of DataRow)
        For Each dr As DataRow In dtt.Rows
            If dr.RowState = DataRowState.Deleted Then Continue For
            If dr.RowState = DataRowState.Added OrElse dr.RowState = DataRowState.Modified OrElse hsDirty.Contains(dr) OrElse NTSCInt(dr(strKeyCol)) = 0 Then
                If NTSCStr(dr(strReqCol)).Trim = "" Then
                    oApp.MsgBoxErr(strMsg)
                    Return Nothing
                End If
                lst.Add(dr)
            End If
        Next
        Return lst
    End Function

    ' Hooks of SalvaChiamata: check before its transaction, then store the call's pending parts and serials in it.
    Friend Function ControllaDettagliRicambi() As Boolean
        ' Runs the same checks as the save methods, but before the caller's transaction, so a
        ' missing article or serial stops the save before anything is written. AndAlso checks
        ' serials only when the parts pass, so at most one message is shown.
        Return RicDaSalvare(dsShared.Tables("RICAMBI"), hsRicDirty, "ri_codrica", "ri_codart", "Indicare il codice articolo del ricambio.") IsNot Nothing AndAlso
            RicDaSalvare(dsShared.Tables("NNCHIMAT"), hsDchiDirty, "instid", "cm_matric", "Indicare la matricola.") IsNot Nothing
    End Function

    Friend Sub SalvaDettagliRicambi()
        ' Serials are saved only when the parts were saved. RicambiSalva returns False on a blank
        ' article or a locked row, and exceptions reach the caller's transaction through
        ' RicInTrans.
        If RicambiSalva(False) Then DchiSalva(False)
    End Sub

    Private Function RicRigaVista(ByVal dtt As DataTable, ByVal nPos As Integer, ByVal strFilter As String) As DataRow
        ' Rebuilds the form's view with the same filter, the DefaultView sort and CurrentRows
        ' only. Deleted rows are not counted, and nPos means the same row the user sees.
        Dim dv As New DataView(dtt, strFilter, dtt.DefaultView.Sort, DataViewRowState.CurrentRows)
        If nPos < 0 OrElse nPos >= dv.Count Then Return Nothing
        Return dv(nPos).Row
    End Function
#End Region

#Region "Spare parts"
    ''' <summary>
    ''' Validates the pending rows, puts back any removed row that is locked, then deletes removed
    ''' rows and writes pending ones in one transaction. Codes for new rows are assigned there, and
    ''' the rows are accepted only after that step succeeds.
    ''' </summary>
    Public Overridable Function RicambiSalva(ByVal bDelete As Boolean) As Boolean
        Dim dtt As DataTable = dsShared.Tables("RICAMBI")
        Dim lstSave As List(Of DataRow) = RicDaSalvare(dtt, hsRicDirty, "ri_codrica", "ri_codart", "Indicare il codice articolo del ricambio.")
        If lstSave Is Nothing Then Return False
        ' A new call has no code yet: its parts stay pending until it is saved.
        If lCodchia = 0 Then Return True

        ' Parts of the call no longer in the grid are deleted, unless unloaded/charged.
        Dim hsKeep As New HashSet(Of Integer)
        ' New rows add code 0 to the kept set. Stored rows are compared by code, so only stored
        ' codes missing from the grid count as removed.
        For Each dr As DataRow In dtt.Rows
            If dr.RowState <> DataRowState.Deleted Then hsKeep.Add(NTSCInt(dr("ri_codrica")))
        Next
        ' Comparing with the stored rows of the call, not only the local Deleted rows, also
        ' catches rows that were removed and then accepted by the forms.
        Dim dttDb As DataTable = DbTable("RICAMBI", "SELECT * FROM nnricambi WHERE codditt = @p0 AND ri_codchia = @p1", strDittaCorrente, lCodchia)
        Dim lstDel As New List(Of Integer)
        Dim lstLocked As New List(Of DataRow)
        For Each drDb As DataRow In dttDb.Rows
            If hsKeep.Contains(NTSCInt(drDb("ri_codrica"))) Then Continue For
            ' RicambiCollega writes non-zero ri_mmanno when parts are unloaded and ri_mmannof when
            ' they are charged. Such a stored row may not be deleted.
            If NTSCInt(drDb("ri_mmanno")) <> 0 OrElse NTSCInt(drDb("ri_mmannof")) <> 0 Then
                lstLocked.Add(drDb)
            Else
                lstDel.Add(NTSCInt(drDb("ri_codrica")))
            End If
        Next
        ' If even one locked row is missing, nothing is deleted or written: the locked rows are
        ' put back and the save returns False.
        If lstLocked.Count > 0 Then
            ' Put the locked rows back as they are stored.
            bRicNoTrack = True
            For Each drDb As DataRow In lstLocked
                Dim drOld As DataRow = Nothing
                For Each dr As DataRow In dtt.Rows
                    ' A Deleted row can only be read through its Original version. If several
                    ' match, the last one found is used.
                    If dr.RowState = DataRowState.Deleted AndAlso NTSCInt(dr("ri_codrica", DataRowVersion.Original)) = NTSCInt(drDb("ri_codrica")) Then drOld = dr
                Next
                If drOld IsNot Nothing Then
                    ' Undoes the deletion and brings back the row's values from its last
                    ' AcceptChanges.
                    drOld.RejectChanges()
                Else
                    ' A row no longer in the table at all is rebuilt from every stored column.
                    ' NewRow raises TableNewRow, whose defaults the copy then overwrites.
                    Dim drNew As DataRow = dtt.NewRow()
                    For Each dc As DataColumn In dttDb.Columns
                        drNew(dc.ColumnName) = drDb(dc)
                    Next
                    dtt.Rows.Add(drNew)
                    RicFillXx(drNew)
                    ' The rebuilt row starts Unchanged, like a freshly loaded one.
                    drNew.AcceptChanges()
                End If
            Next
            bRicNoTrack = False
            oApp.MsgBoxErr("Il materiale che si vuole cancellare è stato scaricato o addebitato." & vbCrLf & "Eliminazione riga NON possibile.")
            Return False
        End If

        ' Collects the rows that receive a code in this attempt, so the codes can be reset if it
        ' fails.
        Dim lstIns As New List(Of DataRow)
        bRicNoTrack = True
        Try
            RicInTrans(Sub()
                           For Each nCod As Integer In lstDel
                               DbExec("DELETE FROM nnricambi WHERE codditt = @p0 AND ri_codrica = @p1", strDittaCorrente, nCod)
                           Next
                           For Each dr As DataRow In lstSave
                               dr("codditt") = strDittaCorrente
                               dr("ri_codchia") = lCodchia
                               Dim bIns As Boolean = NTSCInt(dr("ri_codrica")) = 0
                               ' The new code is MAX(ri_codrica) over the whole company plus 1,
                               ' read inside the transaction. Each insert runs before the next
                               ' MAX, so with 41 as the highest code two new rows get 42 and 43.
                               If bIns Then dr("ri_codrica") = NTSCInt(DbScalar("SELECT MAX(ri_codrica) FROM nnricambi WHERE codditt = @p0", strDittaCorrente)) + 1 : lstIns.Add(dr)
                               RicScriviRiga("nnricambi", dr, bIns, "ri_codrica")
                           Next
                       End Sub)
        Catch
            ' After a failure the new rows go back to code 0, so they still count as never stored
            ' and get fresh codes next time. Edited stored rows stay pending because AcceptChanges
            ' has not run.
            For Each dr As DataRow In lstIns
                dr("ri_codrica") = 0
            Next
            Throw
        Finally
            bRicNoTrack = False
        End Try
        ' Changes are accepted only after the transaction succeeded, or after joining an outer
        ' one.
        For Each dr As DataRow In lstSave
            dr.AcceptChanges()
        Next
        ' Accepting a Deleted row removes it from the table for good.
        For Each dr As DataRow In dtt.Select("", "", DataViewRowState.Deleted)
            dr.AcceptChanges()
        Next
        hsRicDirty.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Undoes the edits of the row at the given view position. An unsaved row (code 0) is simply
    ''' deleted. A stored row is reloaded from the database and accepted; if it no longer exists
    ''' there, RejectChanges goes back to the values from its last AcceptChanges.
    ''' </summary>
    Public Overridable Sub RicambiRipristina(ByVal nPos As Integer, ByVal strFilter As String)
        Dim dtt As DataTable = dsShared.Tables("RICAMBI")
        Dim dr As DataRow = RicRigaVista(dtt, nPos, strFilter)
        If dr Is Nothing Then Return
        If NTSCInt(dr("ri_codrica")) = 0 Then
            hsRicDirty.Remove(dr)
            dr.Delete()
            Return
        End If
        Dim dttDb As DataTable = DbTable("RICAMBI", "SELECT * FROM nnricambi WHERE codditt = @p0 AND ri_codrica = @p1", strDittaCorrente, NTSCInt(dr("ri_codrica")))
        bRicNoTrack = True
        Try
            If dttDb.Rows.Count = 0 Then
                dr.RejectChanges()
            Else
                For Each dc As DataColumn In dttDb.Columns
                    ' Every stored column is copied under suppression, so the reload neither
                    ' recomputes values nor marks the row dirty.
                    dr(dc.ColumnName) = dttDb.Rows(0)(dc)
                Next
                RicFillXx(dr)
                dr.AcceptChanges()
            End If
        Finally
            bRicNoTrack = False
        End Try
        hsRicDirty.Remove(dr)
    End Sub

    Public Overridable Sub LeggiDisponibilitaArticolo(ByVal strCodart As String, ByVal strCodmaga As String, ByRef ds As DataSet)
        ds = New DataSet
        ' The warehouse arrives as text and is bound as an integer. The ByRef data set is always
        ' replaced by a new one holding only ARTPRO.
        ds.Tables.Add(DbTable("ARTPRO", "SELECT ap_esist, ap_prenot, ap_ordin FROM artpro WHERE codditt = @p0 AND ap_codart = @p1 AND ap_magaz = @p2", strDittaCorrente, strCodart, NTSCInt(strCodmaga)))
    End Sub

    Public Overridable Function GetModRich(ByVal strCodart As String, ByVal lCodtaco As Integer, ByRef ds As DataSet) As Boolean
        ds = New DataSet
        ' Takes models for this article plus generic ones (nnm_codmod = ''). With lCodtaco 3, only
        ' types 3 and 0 are kept; with lCodtaco 0, every type is kept. A type with no tabtaco row
        ' gets '' as its description.
        Dim dtt As DataTable = DbTable("NNMODRICH", "SELECT nnm_codrich, nnm_desrich, nnm_codtaco, COALESCE(tb_destaco, '') AS xx_codtaco, " &
            "nnm_codart, nnm_descr, nnm_desint, nnm_note, nnm_unmis, nnm_quant FROM nnmodrich " &
            "LEFT JOIN tabtaco ON tabtaco.codditt = nnmodrich.codditt AND tb_codtaco = nnm_codtaco " &
            "WHERE nnmodrich.codditt = @p0 AND (nnm_codmod = @p1 OR nnm_codmod = '') AND (@p2 = 0 OR nnm_codtaco = @p2 OR nnm_codtaco = 0) " &
            "ORDER BY nnm_codrich, nnm_riga", strDittaCorrente, strCodart, lCodtaco)
        ' The selection column is moved first and set to "N" on every row, then accepted so the
        ' table starts unchanged.
        dtt.Columns.Add("xx_seleziona", GetType(String)).DefaultValue = "N"
        dtt.Columns("xx_seleziona").SetOrdinal(0)
        For Each dr As DataRow In dtt.Rows
            dr("xx_seleziona") = "N"
        Next
        dtt.AcceptChanges()
        ds.Tables.Add(dtt)
        ' An empty result still ends up in ds, but the user is told and the function returns
        ' False.
        If dtt.Rows.Count = 0 Then
            oApp.MsgBoxInfo("Non esistono modelli di ricambi per l'articolo '" & strCodart & "'.")
            Return False
        End If
        Return True
    End Function
#End Region

#Region "Documents"
    ' Creates a header and its rows (testmag/movmag, or testord/movord when bOrdine); returns the number.
    ' Each row: codart, descr, unmis, quant, prezzo, valore, magaz, matric. Account: nConto, or the lead's when 0.
    Private Function RicCreaDoc(ByVal bOrdine As Boolean, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String,
                                   ByVal dttData As DateTime, ByVal lstRighe As List(Of Object()), Optional ByVal nConto As Integer = 0) As Integer
        ' bOrdine switches tables, prefixes and field names together. A warehouse document goes to
        ' testmag/movmag with tm_numdoc and tm_datdoc; an order goes to testord/movord with
        ' td_numord and td_datord.
        Dim strT As String = If(bOrdine, "testord", "testmag"), strM As String = If(bOrdine, "movord", "movmag")
        Dim t As String = If(bOrdine, "td_", "tm_"), m As String = If(bOrdine, "mo_", "mm_"), strNum As String = If(bOrdine, "numord", "numdoc")
        Dim nDest As Integer = 0, nLead As Integer = 0
        ' The lead is taken from the first NNCHIAM row. Without one, nLead stays 0 and the lead
        ' query below finds nothing.
        If dsShared IsNot Nothing AndAlso dsShared.Tables.Contains("NNCHIAM") AndAlso dsShared.Tables("NNCHIAM").Rows.Count > 0 Then
            nLead = NTSCInt(dsShared.Tables("NNCHIAM").Rows(0)("op_codlead"))
        End If
        Dim dttLead As DataTable = DbTable("LEADS", "SELECT le_conto, le_coddest FROM leads WHERE codditt = @p0 AND le_codlead = @p1", strDittaCorrente, nLead)
        ' The lead's account and destination are used only when no account is passed. With an
        ' explicit nConto the destination stays 0.
        If dttLead.Rows.Count > 0 AndAlso nConto = 0 Then
            nConto = NTSCInt(dttLead.Rows(0)("le_conto"))
            nDest = NTSCInt(dttLead.Rows(0)("le_coddest"))
        End If
        Dim nNum As Integer = 0
        RicInTrans(Sub()
                      ' The number is MAX for company, type, year and series plus 1, read in the
                      ' same transaction as the inserts. Stored numbers 1 to 7 give 8, and a new
                      ' series starts at 1 when NTSCInt turns the empty MAX into 0.
                      nNum = NTSCInt(DbScalar("SELECT MAX(" & t & strNum & ") FROM " & strT & " WHERE codditt = @p0 AND " & t & "tipork = @p1 AND " & t & "anno = @p2 AND " & t & "serie = @p3",
                                               strDittaCorrente, strTipork, nAnno, strSerie)) + 1
                      DbExec("INSERT INTO " & strT & " (codditt, " & t & "tipork, " & t & "anno, " & t & "serie, " & t & strNum & ", " & t & If(bOrdine, "datord", "datdoc") & ", " &
                             t & "conto, " & t & "coddest, " & t & "codlead, " & t & "codchia, " & t & "opnome) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                             strDittaCorrente, strTipork, nAnno, strSerie, nNum, dttData, nConto, nDest, nLead, lCodchia, NTSCStr(oApp.User))
                      ' Rows are numbered from 1 in list order. Positions 0 to 7 of each array
                      ' follow the layout documented above.
                      For i As Integer = 0 To lstRighe.Count - 1
                          Dim r() As Object = lstRighe(i)
                          DbExec("INSERT INTO " & strM & " (codditt, " & m & "tipork, " & m & "anno, " & m & "serie, " & m & strNum & ", " & m & "riga, " & m & "codart, " & m & "descr, " &
                                 m & "unmis, " & m & "quant, " & m & "prezzo, " & m & "valore, " & m & "magaz, " & m & "matric, " & m & "codchia) " &
                                 "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14)",
                                 strDittaCorrente, strTipork, nAnno, strSerie, nNum, i + 1, NTSCStr(r(0)), NTSCStr(r(1)), NTSCStr(r(2)),
                                 NTSCDec(r(3)), NTSCDec(r(4)), NTSCDec(r(5)), NTSCInt(r(6)), NTSCStr(r(7)), lCodchia)
                      Next
                  End Sub)
        ' When the transaction fails, the exception propagates and no number is returned.
        Return nNum
    End Function

    ' Selected parts not yet processed (strFlag = 'N'), saved first.
    Private Function RicambiDaElaborare(ByVal strFlag As String) As DataRow()
        ' Pending parts are saved first, so every selected row has a stored code for the link
        ' written afterwards.
        If Not RicambiSalva(False) Then Return Nothing
        ' Ordered by code. RicambiCollega numbers the document rows in the same order, so
        ' ri_mmriga 3 points at movmag row 3 created by RicCreaDoc.
        Dim drs() As DataRow = dsShared.Tables("RICAMBI").Select("xx_seleziona = 'S' AND " & strFlag & " = 'N'", "ri_codrica")
        If drs.Length = 0 Then
            oApp.MsgBoxInfo("Non sono state selezionate righe materiali oppure risultano già elaborate." & vbCrLf & "Operazione NON possibile.")
            Return Nothing
        End If
        Return drs
    End Function

    ' strFa "fa": the billed quantity, price and value (the charge to the customer); "": the cost side.
    Private Function RicRighe(ByVal drs() As DataRow, Optional ByVal strFa As String = "") As List(Of Object())
        Dim lst As New List(Of Object())
        For Each dr As DataRow In drs
            ' The array order matches RicCreaDoc's row layout. Only quantity, price and value
            ' switch to the "fa" columns; description, unit, warehouse and serial are the same on
            ' both sides.
            lst.Add(New Object() {dr("ri_codart"), dr("ri_descr"), dr("ri_unmis"), dr("ri_quant" & strFa), dr("ri_prezzo" & strFa), dr("ri_valore" & strFa), dr("ri_codmaga"), dr("ri_matric")})
        Next
        Return lst
    End Function

    ' Writes the document link (columns and values) on the parts, in the database and in RICAMBI.
    Private Sub RicambiCollega(ByVal drs() As DataRow, ByVal strCols() As String, ByVal oVals() As Object, ByVal strRigaCol As String)
        ' One UPDATE per part. With five columns, the values take @p0 to @p4, the row number @p5,
        ' the company @p6 and the code @p7.
        RicInTrans(Sub()
                      For i As Integer = 0 To drs.Length - 1
                          Dim args As New List(Of Object)
                          Dim strSet As String = ""
                          For j As Integer = 0 To strCols.Length - 1
                              strSet &= strCols(j) & " = @p" & args.Count & ", " : args.Add(oVals(j))
                          Next
                          strSet &= strRigaCol & " = @p" & args.Count : args.Add(i + 1)
                          args.Add(strDittaCorrente) : args.Add(NTSCInt(drs(i)("ri_codrica")))
                          DbExec("UPDATE nnricambi SET " & strSet & " WHERE codditt = @p" & (args.Count - 2) & " AND ri_codrica = @p" & (args.Count - 1), args.ToArray())
                      Next
                  End Sub)
        ' The in-memory rows are changed only after the database update has succeeded, then
        ' accepted, so the next save does not write them again.
        bRicNoTrack = True
        Try
            For i As Integer = 0 To drs.Length - 1
                For j As Integer = 0 To strCols.Length - 1
                    drs(i)(strCols(j)) = oVals(j)
                Next
                drs(i)(strRigaCol) = i + 1
                ' Refreshes the xx_ copies of the document type fields just written.
                RicFillXx(drs(i))
                drs(i).AcceptChanges()
            Next
        Finally
            bRicNoTrack = False
        End Try
    End Sub

    Public Overridable Function ScaricaRicambi(ByRef strTipork As String, ByRef nAnno As Integer, ByRef strSerie As String, ByRef nNumdoc As Integer, ByVal bAddebita As Boolean) As Boolean
        ' Charging uses the ri_fatturato flag, the billed side, the "*" message and the lead's
        ' account. Unloading uses ri_scamat, the cost side and lContoScarico.
        Dim drs() As DataRow = RicambiDaElaborare(If(bAddebita, "ri_fatturato", "ri_scamat"))
        If drs Is Nothing Then Return False
        strNuosTipork = "" : nNuosAnno = 0 : strNuosSerie = ""
        ThrowRemoteEvent("NUOVONUOS:", If(bAddebita, "*", ""))
        ' A blank type or a year of 0 means the event handler chose no document, so nothing is
        ' written.
        If NTSCStr(strNuosTipork).Trim = "" OrElse nNuosAnno = 0 Then Return False
        ' A blank series is stored as a single space. The order and DDT methods below do the same.
        Dim strSer As String = If(NTSCStr(strNuosSerie) = "", " ", strNuosSerie)
        Dim nNum As Integer
        ' The document and its link on the parts are written together, or not at all.
        RicInTrans(Sub()
                       ' RicCreaDoc and RicambiCollega each call RicInTrans. Here they join this
                       ' outer transaction, so a failed link also undoes the document.
                       nNum = RicCreaDoc(False, strNuosTipork, nNuosAnno, strSer, Today, RicRighe(drs, If(bAddebita, "fa", "")), If(bAddebita, 0, lContoScarico))
                       If bAddebita Then
                           RicambiCollega(drs, New String() {"ri_fatturato", "ri_mmtiporkf", "ri_mmannof", "ri_mmserief", "ri_mmnumdocf"}, New Object() {"S", strNuosTipork, nNuosAnno, strSer, nNum}, "ri_mmrigaf")
                       Else
                           RicambiCollega(drs, New String() {"ri_scamat", "ri_mmtipork", "ri_mmanno", "ri_mmserie", "ri_mmnumdoc"}, New Object() {"S", strNuosTipork, nNuosAnno, strSer, nNum}, "ri_mmriga")
                       End If
                   End Sub)
        ' The ByRef results are set only after a successful write.
        strTipork = strNuosTipork : nAnno = nNuosAnno : strSerie = strSer : nNumdoc = nNum
        Return True
    End Function

    ' Asks year, series and date through FRMCSNUOF (nNuofTipo 2 commitment, 3 DDT received, 4 DDT issued).
    Private Function RicChiediNuof(ByVal nTipo As Integer) As Boolean
        ' bNuofAnnullato starts True, and only an event handler that clears it confirms the
        ' request. With no handler attached the result is False.
        nNuofTipo = nTipo
        bNuofAnnullato = True
        ThrowRemoteEvent("NUOVAOFFE:", "")
        Return Not bNuofAnnullato
    End Function

    Private Function RicDataNuof() As DateTime
        Dim dtt As DateTime = NTSCDate(strNuofData)
        ' Any date before the year 1900 is replaced by Today.
        Return If(dtt.Year < 1900, Today, dtt)
    End Function

    Public Overridable Function ImpegnaRicambi(ByRef nAnno As Integer, ByRef strSerie As String, ByRef nNumord As Integer) As Boolean
        ' Commitment orders use type "#", the cost-side values and the ri_mo link columns, and are
        ' flagged through ri_genimp.
        Dim drs() As DataRow = RicambiDaElaborare("ri_genimp")
        If drs Is Nothing Then Return False
        If Not RicChiediNuof(2) Then Return False
        Dim strSer As String = If(NTSCStr(strNuofSerie) = "", " ", strNuofSerie)
        Dim nNum As Integer
        RicInTrans(Sub()
                       nNum = RicCreaDoc(True, "#", nNuofAnno, strSer, RicDataNuof(), RicRighe(drs))
                       RicambiCollega(drs, New String() {"ri_genimp", "ri_motipork", "ri_moanno", "ri_moserie", "ri_monumord"}, New Object() {"S", "#", nNuofAnno, strSer, nNum}, "ri_moriga")
                   End Sub)
        nAnno = nNuofAnno : strSerie = strSer : nNumord = nNum
        Return True
    End Function

    ' DDT for the call's own article: M = received for repair, B (bReso) = returned to the customer.
    Public Overridable Function CreaDDTPerArrivoResoMat(ByRef nAnno As Integer, ByRef strSerie As String, ByRef nNumdoc As Integer, ByVal bReso As Boolean) As Boolean
        ' Expects the call row to be loaded, because it reads Rows(0) of NNCHIAM before anything
        ' else.
        Dim drC As DataRow = dsShared.Tables("NNCHIAM").Rows(0)
        If Not RicChiediNuof(If(bReso, 4, 3)) Then Return False
        Dim strSer As String = If(NTSCStr(strNuofSerie) = "", " ", strNuofSerie)
        Dim lst As New List(Of Object())
        Dim strCodart As String = NTSCStr(drC("op_codart"))
        ' Without an article on the call, the document header is still written with no rows.
        If strCodart <> "" Then
            Dim dQuant As Decimal = 1
            ' The quantity is 1 unless op_quant exists and is non-zero.
            If drC.Table.Columns.Contains("op_quant") AndAlso NTSCDec(drC("op_quant")) <> 0 Then dQuant = NTSCDec(drC("op_quant"))
            Dim strUnmis As String = NTSCStr(DbScalar("SELECT ar_unmis FROM artico WHERE codditt = @p0 AND ar_codart = @p1", strDittaCorrente, strCodart))
            ' Price, value and warehouse are 0, and the serial is the call's op_matric1.
            lst.Add(New Object() {strCodart, RicDescrArt(strCodart), strUnmis, dQuant, 0, 0, 0, NTSCStr(drC("op_matric1"))})
        End If
        Dim nNum As Integer = RicCreaDoc(False, If(bReso, "B", "M"), nNuofAnno, strSer, RicDataNuof(), lst)
        Dim strFlag As String = If(bReso, "op_restmat", "op_arrmat")
        ' The arrival or return flag is set only in the data set row. This method does not write
        ' it to the database.
        If drC.Table.Columns.Contains(strFlag) Then drC(strFlag) = "S"
        nAnno = nNuofAnno : strSerie = strSer : nNumdoc = nNum
        Return True
    End Function
#End Region

#Region "Serial numbers"
    ' Query of the ZOOMMATRICOLE zoom; it binds @p0 company, @p1 account (lContoCF), @p2 article (strCodart),
    ' @p3 destination (lCoddest, 0 = any).
    Private Function RicCondMatr() As String
        ' The account must always match. @p3 = 0 accepts any destination, and a blank @p2 after
        ' TRIM accepts any article.
        Return "SELECT rl_codart, rl_matric, rl_matrprod, COALESCE(ar_descr, '') AS ar_descr, rl_conto, rl_coddest, rl_dtrilascio FROM nnmatrics " &
            "LEFT JOIN artico ON artico.codditt = nnmatrics.codditt AND ar_codart = rl_codart " &
            "WHERE nnmatrics.codditt = @p0 AND rl_conto = @p1 AND (@p3 = 0 OR rl_coddest = @p3)" &
            " AND (TRIM(@p2) = '' OR rl_codart = @p2) ORDER BY rl_codart, rl_matric"
    End Function

    ''' <summary>
    ''' Both public methods return the same text whatever their arguments. The caller binds the
    ''' values in the order documented above.
    ''' </summary>
    Public Overridable Function GetQuerySelezMatricole(ByVal nConto As Integer, ByVal nDest As Integer, ByVal strCodart As String) As String
        Return RicCondMatr()
    End Function

    Public Overridable Function GetQueryMatricoleFromContoCoddestcodart(ByVal lConto As Integer, ByVal lCoddest As Integer, ByVal strCodart As String) As String
        Return RicCondMatr()
    End Function

    ' Serials of the register held by a customer.
    Public Overridable Sub GetMatricole(ByRef ds As DataSet, ByVal strMatric As String)
        ds = New DataSet
        ' Lists every holder of the serial across articles, leaving out rows with account 0.
        ' an_tipo is '' when the account is not in anagra.
        ds.Tables.Add(DbTable("NNMATRICS", "SELECT rl_codart, rl_matric, rl_matrprod, rl_conto, rl_coddest, COALESCE(an_tipo, '') AS an_tipo FROM nnmatrics " &
            "LEFT JOIN anagra ON anagra.codditt = nnmatrics.codditt AND an_conto = rl_conto " &
            "WHERE nnmatrics.codditt = @p0 AND rl_matric = @p1 AND rl_conto <> 0 ORDER BY rl_codart", strDittaCorrente, strMatric))
    End Sub

    Public Overridable Function RitornaNNMATRICSDaMatricola(ByVal nTipo As Integer, ByVal strMatric As String, ByVal strCodart As String, ByRef dt As DataTable) As Boolean
        ' nTipo 2 searches the production serial, any other value rl_matric, and an empty article
        ' matches all articles. GROUP BY with MAX collapses rows duplicated by the leads join into
        ' one per serial, article, account and destination.
        Dim dttR As DataTable = DbTable("NNMATRICS", "SELECT rl_matric, rl_matrprod, rl_codart, rl_conto, rl_coddest, COALESCE(MAX(le_descr1), '') AS le_descr1, COALESCE(MAX(ar_descr), '') AS ar_descr " &
            "FROM nnmatrics LEFT JOIN leads ON leads.codditt = nnmatrics.codditt AND le_conto = rl_conto AND le_coddest = rl_coddest " &
            "LEFT JOIN artico ON artico.codditt = nnmatrics.codditt AND ar_codart = rl_codart " &
            "WHERE nnmatrics.codditt = @p0 AND " & If(nTipo = 2, "rl_matrprod", "rl_matric") & " = @p1 AND (@p2 = '' OR rl_codart = @p2) " &
            "GROUP BY rl_matric, rl_matrprod, rl_codart, rl_conto, rl_coddest ORDER BY rl_conto, rl_coddest", strDittaCorrente, strMatric, NTSCStr(strCodart))
        ' The caller's table object is reused: Reset drops its columns and rows, and Merge copies
        ' the new schema and rows into it.
        If dt Is Nothing Then dt = New DataTable
        dt.Reset()
        dt.Merge(dttR)
        Return dt.Rows.Count > 0
    End Function

    Private Function RicMatrLead(ByVal lCodlead As Integer, ByVal strWhere As String, ByVal ParamArray args() As Object) As DataTable
        ' @p0 is the company and @p1 the lead, so the conditions in strWhere must number their
        ' extra arguments from @p2 in the order given.
        Dim lst As New List(Of Object)({strDittaCorrente, lCodlead})
        lst.AddRange(args)
        ' Only serials on the lead's account are returned. Those at the lead's own destination
        ' come first, then the rest by article.
        Return DbTable("NNMATRICS", "SELECT rl_codart, rl_matric, rl_matrprod FROM nnmatrics JOIN leads ON leads.codditt = nnmatrics.codditt AND le_codlead = @p1 AND le_conto = rl_conto " &
            "WHERE nnmatrics.codditt = @p0 AND " & strWhere & " ORDER BY CASE WHEN rl_coddest = le_coddest THEN 0 ELSE 1 END, rl_codart", lst.ToArray())
    End Function

    Public Overridable Function SelezionaCodartMatricDaMatrprod(ByVal lCodlead As Integer, ByVal strMatrprod As String, ByRef strCodart As String, ByRef strMatric As String) As Boolean
        Dim dtt As DataTable = RicMatrLead(lCodlead, "rl_matrprod = @p2", strMatrprod)
        If dtt.Rows.Count = 0 Then Return False
        ' When several serials match, the first row wins, which favours the lead's destination.
        strCodart = NTSCStr(dtt.Rows(0)("rl_codart"))
        strMatric = NTSCStr(dtt.Rows(0)("rl_matric"))
        Return True
    End Function

    Public Overridable Function SelezionaMatrprodDaCodartMatric(ByVal lCodlead As Integer, ByVal strCodart As String, ByVal strMatric As String, ByRef strMatrprod As String) As Boolean
        Dim dtt As DataTable = RicMatrLead(lCodlead, "rl_codart = @p2 AND rl_matric = @p3", strCodart, strMatric)
        If dtt.Rows.Count = 0 Then Return False
        strMatrprod = NTSCStr(dtt.Rows(0)("rl_matrprod"))
        Return True
    End Function

    ' Adds a register serial (rl_codart, rl_matric) to the call's NNCHIMAT unless already there.
    Public Overridable Sub InsertTtnnchimat(ByVal dr As DataRow)
        Dim dtt As DataTable = dsShared.Tables("NNCHIMAT")
        Dim strCodart As String = NTSCStr(dr("rl_codart")), strMatric As String = NTSCStr(dr("rl_matric"))
        For Each drC As DataRow In dtt.Rows
            ' Duplicates are checked by article plus serial among rows that are not deleted. A
            ' match leaves the table unchanged.
            If drC.RowState <> DataRowState.Deleted AndAlso NTSCStr(drC("cm_codart")) = strCodart AndAlso NTSCStr(drC("cm_matric")) = strMatric Then Return
        Next
        Dim drN As DataRow = dtt.NewRow()
        drN("codditt") = strDittaCorrente
        drN("cm_codchia") = lCodchia
        drN("cm_codart") = strCodart
        drN("cm_matric") = strMatric
        ' instid keeps its default 0, so DchiSalva treats the row as new and inserts it.
        dtt.Rows.Add(drN)
    End Sub

    Public Overridable Function ImportaMatricole(ByVal ds As DataSet) As Boolean
        ' Only rows marked 'S' are copied, ordered by article, and the result is saved straight
        ' away.
        For Each dr As DataRow In ds.Tables("NNMATRICS").Select("xx_seleziona = 'S'", "rl_codart")
            InsertTtnnchimat(dr)
        Next
        Return DchiSalva(False)
    End Function

    ''' <summary>
    ''' Works like RicambiSalva without the lock check. Stored serials of the call that are absent
    ''' from the table are deleted, pending ones are stamped with time and operator, and new ones
    ''' get MAX(instid) over the company plus 1.
    ''' </summary>
    Public Overridable Function DchiSalva(ByVal bDelete As Boolean) As Boolean
        Dim dtt As DataTable = dsShared.Tables("NNCHIMAT")
        Dim lstSave As List(Of DataRow) = RicDaSalvare(dtt, hsDchiDirty, "instid", "cm_matric", "Indicare la matricola.")
        If lstSave Is Nothing Then Return False
        If lCodchia = 0 Then Return True
        Dim hsKeep As New HashSet(Of Integer)
        For Each dr As DataRow In dtt.Rows
            If dr.RowState <> DataRowState.Deleted Then hsKeep.Add(NTSCInt(dr("instid")))
        Next
        ' Only instid is needed to decide which stored serials were removed.
        Dim dttDb As DataTable = DbTable("NNCHIMAT", "SELECT instid FROM nnchimat WHERE codditt = @p0 AND cm_codchia = @p1", strDittaCorrente, lCodchia)
        Dim lstIns As New List(Of DataRow)
        Try
            RicInTrans(Sub()
                      ' Serials of the call no longer in the table (Clear + AcceptChanges leaves no Deleted rows).
                      For Each drDb As DataRow In dttDb.Rows
                          If Not hsKeep.Contains(NTSCInt(drDb("instid"))) Then DbExec("DELETE FROM nnchimat WHERE codditt = @p0 AND instid = @p1", strDittaCorrente, NTSCInt(drDb("instid")))
                      Next
                      For Each dr As DataRow In lstSave
                          dr("codditt") = strDittaCorrente
                          dr("cm_codchia") = lCodchia
                          ' DbCommand turns Now into text of the form yyyy-MM-dd HH:mm:ss.
                          dr("cm_ultagg") = Now
                          dr("cm_opnome") = NTSCStr(oApp.User)
                          Dim bIns As Boolean = NTSCInt(dr("instid")) = 0
                          If bIns Then dr("instid") = NTSCInt(DbScalar("SELECT MAX(instid) FROM nnchimat WHERE codditt = @p0", strDittaCorrente)) + 1 : lstIns.Add(dr)
                          RicScriviRiga("nnchimat", dr, bIns, "instid")
                      Next
                  End Sub)
        Catch
            ' After a failure new rows go back to instid 0, so they get a fresh number next time.
            ' The stamps written above stay on the rows.
            For Each dr As DataRow In lstIns
                dr("instid") = 0
            Next
            Throw
        End Try
        For Each dr As DataRow In lstSave
            dr.AcceptChanges()
        Next
        For Each dr As DataRow In dtt.Select("", "", DataViewRowState.Deleted)
            dr.AcceptChanges()
        Next
        hsDchiDirty.Clear()
        Return True
    End Function

    Public Overridable Sub DchiRipristina(ByVal nPos As Integer, ByVal strFilter As String)
        Dim dtt As DataTable = dsShared.Tables("NNCHIMAT")
        ' Same undo as RicambiRipristina. Here the reload writes go through DchiColumnChanged,
        ' which is why the row is removed from the dirty set again at the end.
        Dim dr As DataRow = RicRigaVista(dtt, nPos, strFilter)
        If dr Is Nothing Then Return
        hsDchiDirty.Remove(dr)
        If NTSCInt(dr("instid")) = 0 Then
            dr.Delete()
            Return
        End If
        Dim dttDb As DataTable = DbTable("NNCHIMAT", "SELECT * FROM nnchimat WHERE codditt = @p0 AND instid = @p1", strDittaCorrente, NTSCInt(dr("instid")))
        If dttDb.Rows.Count = 0 Then
            dr.RejectChanges()
        Else
            For Each dc As DataColumn In dttDb.Columns
                dr(dc.ColumnName) = dttDb.Rows(0)(dc)
            Next
            dr("xx_codart") = RicDescrArt(NTSCStr(dr("cm_codart")))
            dr.AcceptChanges()
        End If
        hsDchiDirty.Remove(dr)
    End Sub
#End Region

#Region "Serial / warranty data (FRMCSVDMG)"
    Public Overridable Sub VdmgGetNnmatrics(ByRef ds As DataSet)
        ds = New DataSet
        ' Returns the register rows of one article and serial with their article and assignee
        ' descriptions. ds is replaced on each call.
        ds.Tables.Add(DbTable("NNMATRICS", "SELECT rl_codart, COALESCE(ar_descr, '') AS ar_descr, rl_matric, rl_dtrilascio, rl_datman1, rl_datman2, rl_dtacqf, rl_incarass, " &
            "COALESCE(og_descont, '') AS og_descont, COALESCE(og_descont2, '') AS og_descont2, rl_quant, rl_note, rl_conto, rl_coddest FROM nnmatrics " &
            "LEFT JOIN artico ON artico.codditt = nnmatrics.codditt AND ar_codart = rl_codart " &
            "LEFT JOIN organig ON organig.codditt = nnmatrics.codditt AND og_codorga = rl_incarass " &
            "WHERE nnmatrics.codditt = @p0 AND rl_codart = @p1 AND rl_matric = @p2", strDittaCorrente, strVdmgCodart, strVdmgMatric))
    End Sub

    ' Contracts of the customer holding the serial.
    Public Overridable Function VdmgApri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        ' Uses the strDitta argument, not strDittaCorrente, as the company. Other tables in ds are
        ' kept and only NNCONTRAS is replaced.
        If ds Is Nothing Then ds = New DataSet
        If ds.Tables.Contains("NNCONTRAS") Then ds.Tables.Remove("NNCONTRAS")
        Dim dttM As DataTable = DbTable("NNMATRICS", "SELECT rl_conto, rl_coddest FROM nnmatrics WHERE codditt = @p0 AND rl_codart = @p1 AND rl_matric = @p2", strDitta, strVdmgCodart, strVdmgMatric)
        ' The account comes from the first register row. With no row it is 0, and the query
        ' returns contracts on account 0.
        Dim nConto As Integer = If(dttM.Rows.Count > 0, NTSCInt(dttM.Rows(0)("rl_conto")), 0)
        ' nnr_datascad is the latest renewal expiry of each contract, or NULL when it has no
        ' renewals. The function returns True even with no contracts.
        ds.Tables.Add(DbTable("NNCONTRAS", "SELECT nnc_numcontr, nnc_clifor, nnc_conto, COALESCE(an_descr1, '') AS an_descr1, nnc_datascan, nnc_status, " &
            "(SELECT MAX(nnr_datascad) FROM nnrinnovi WHERE nnrinnovi.codditt = nncontras.codditt AND nnr_numcontr = nnc_numcontr) AS nnr_datascad, " &
            "nnc_codnntc, COALESCE(tb_desnntc, '') AS tb_desnntc, nnc_note FROM nncontras " &
            "LEFT JOIN anagra ON anagra.codditt = nncontras.codditt AND an_conto = nnc_conto " &
            "LEFT JOIN tabnntc ON tabnntc.codditt = nncontras.codditt AND tb_codnntc = nnc_codnntc " &
            "WHERE nncontras.codditt = @p0 AND nnc_conto = @p1 ORDER BY nnc_numcontr", strDitta, nConto))
        Return True
    End Function

    ' Extension fields of the serial (ax_tipo 'M', key "article;serial").
    Public Overridable Sub GetAnaext2(ByRef ds As DataSet)
        If ds Is Nothing Then ds = New DataSet
        If ds.Tables.Contains("ANAEXT") Then ds.Tables.Remove("ANAEXT")
        ' The key joins article and serial with a semicolon: article "ART1" with serial "X9" looks
        ' up "ART1;X9".
        ds.Tables.Add(DbTable("ANAEXT", "SELECT * FROM anaext WHERE codditt = @p0 AND ax_tipo = 'M' AND ax_chiave = @p1 ORDER BY ax_campo",
                              strDittaCorrente, strVdmgCodart & ";" & strVdmgMatric))
    End Sub
#End Region
End Class
