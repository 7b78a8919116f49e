' Drives the steps of a call-handling form: a call list, an activity detail, a spare-parts grid
' and a material-document action, switched with SetStato and kept in the dsChia and dsAttprevc
' datasets. Each loader asks oCleGchi to fill a dataset, detaches the grid, rebinds it through its
' binding source and, for the call list, activity and planned-activity loaders, calls
' AcceptChanges so freshly loaded or locally marked rows are not pending edits. Save helpers run
' ValidaLastControl first so a value still in an editor reaches its row. Each handler sends
' exceptions to GestError; Boolean functions that catch one fall through and return False.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__CFG
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__MENU
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports <xmlns:ns="NTSExternalMethods.xsd">
Imports System.Data.SqlClient

Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

#Region "Dichiarazioni"

#End Region

#Region "Controlli"
#End Region

#Region "Eventi"
    Public Overridable Sub cmdRicambi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRicambi.Click
        Dim dQuant As Decimal = 0
        Dim dtrT As DataRow
        Try
            ' The activity is saved before its quantities are read; if the save fails nothing else
            ' happens.
            If Not SalvaAttconsc() Then Return

            ' Adds acd_quant over every detail row; for example rows of 2 and 0 give 2, which lets
            ' the parts screen open, while all-zero rows stop here.
            For Each dtrT In dsChia.Tables("ATTIVITD").Rows
                dQuant += NTSCDec(dtrT!acd_quant)
            Next

            If dQuant = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129875017373506669, "Attenzione!" & vbCrLf & "Non sono state inserite quantità nel dettaglio dell'attività eseguita." & vbCrLf & "Passaggio a gestione ricambi non possibile."))
                Return
            End If

            ApriRicambi()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRpristinaAttconsc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRpristinaAttconsc.Click
        Try
            If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129872598483837891, "Ripristinare le modifiche apportate all'attività eseguita?")) = DialogResult.No Then Return

            ' Each EvadiAttivita call reloads the call through oCleGchi, so the first pass with
            ' flag "C" is replaced by the second, which leaves ap_flevas at "S" and rebinds the
            ' detail grid.
            EvadiAttivita(False)
            EvadiAttivita(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRitorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRitorna.Click
        Try
            ' Only the two listed callers change state; any other value of strChiamante leaves the
            ' screen as it is.
            Select Case strChiamante
                Case "NNCHIAM"
                    SetStato(0)
                Case "ATTPREVC"
                    SetStato(1)
            End Select
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRicambiRitorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRicambiRitorna.Click
        Try
            SetStato(2)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdSelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelAll.Click
        Dim i As Integer
        Try
            ' Writes into xx_seleziona, which ApriRicambi adds to RICAMBI; before that column
            ' exists the assignment throws and GestError reports it.
            For i = 0 To dsChia.Tables("RICAMBI").Rows.Count - 1
                dsChia.Tables("RICAMBI").Rows(i)!xx_seleziona = "S"
            Next
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdDesAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDesAll.Click
        Dim i As Integer
        Try
            ' Also called from CreaDocumentoDaRicambi with a Nothing argument to clear every
            ' selection after a successful operation.
            For i = 0 To dsChia.Tables("RICAMBI").Rows.Count - 1
                dsChia.Tables("RICAMBI").Rows(i)!xx_seleziona = "N"
            Next
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdScaricaMateriali_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScaricaMateriali.Click
        Try
            CreaDocumentoDaRicambi(1)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdStampaChiamata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaChiamata.Click
        Dim nPjob As Object
        Dim nResult As Integer
        Dim strCrpe As String
        Dim i As Integer
        Try
            ' A Nothing event argument marks a call from code rather than a click, and selects
            ' save mode 3 instead of 1.
            If e Is Nothing Then
                If Not SalvaChiamata(3) Then Return
            Else
                If Not SalvaChiamata(1) Then Return
            End If

            ' The ditta code is quoted through CStrSQL, while the call code and nCodattpPerStampa
            ' are inserted as bare numbers.
            strCrpe = "{nnchiam.codditt} = " & CStrSQL(DittaCorrente) & _
                      " And {nnchiam.op_codchia} = " & oCleGchi.nCodiceChiamata & _
                      " And {attconsc.ac_codattp} = " & nCodattpPerStampa

            ' ReportPEInit returns a two-dimensional array of report jobs, or Nothing when nothing
            ' can be opened.
            nPjob = oMenu.ReportPEInit(oApp.Ditta, Me, "BSCSGCHI", "Reports3", " ", 0, 0, "BSCSCHI2.RPT", False, "", False)
            If nPjob Is Nothing Then Return

            nResult = 0
            ' Columns start at 1; for each one, element 0 is the job handle and element 2 the
            ' formula that CrpeResolveFormula merges with strCrpe before the job runs.
            For i = 1 To UBound(CType(nPjob, Array), 2)
                nResult = oMenu.PESetSelectionFormula(NTSCInt(CType(nPjob, Array).GetValue(0, i)), CrpeResolveFormula(Me, CStr(CType(nPjob, Array).GetValue(2, i)), strCrpe))
                nResult = oMenu.ReportPEVai(NTSCInt(CType(nPjob, Array).GetValue(0, i)))
            Next
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdStatusChiamata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStatusChiamata.Click
        Try
            ' SettaStatusChiamata must succeed first; it is expected to set
            ' oCleGchi.strAsstStatus, which the next line passes on.
            If Not SettaStatusChiamata() Then Return

            ' The status is written for the grid's current row, and the list is reloaded only when
            ' the update succeeds.
            If Not oCleGchi.AggiornaStatusChiamata(NTSCInt(grvChia.NTSGetCurrentDataRow()!op_codchia), oCleGchi.strAsstStatus, grvChia.NTSGetCurrentDataRow()) Then Return

            ApriElencoChiamate()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvNnricambi_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvNnricambi.NTSBeforeRowUpdate
        Try
            ' Vetoing the update keeps the grid on the row when the parts save fails; if an
            ' exception occurs instead, Allow is left unchanged.
            If Not NnricambiSalva() Then e.Allow = False
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvNnricambi_NTSFocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles grvNnricambi.NTSFocusedColumnChanged
        Try
            ' FocusedColumn is the column just entered, so the row is marked selected as soon as
            ' the user reaches a quantity that is not zero.
            If e.FocusedColumn.Name = "ri_quant" Then
                If NTSCDec(grvNnricambi.NTSGetCurrentDataRow()!ri_quant) <> 0 Then
                    grvNnricambi.NTSGetCurrentDataRow()!xx_seleziona = "S"
                End If
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvNnricambi_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvNnricambi.NTSFocusedRowChanged
        Try
            ' An empty new row, with no ri_codrica and no data row behind it, scrolls the grid
            ' back to the left and starts input at the article column.
            If NTSCStr(grvNnricambi.GetFocusedRowCellValue(ri_codrica)) = "" And grvNnricambi.NTSGetCurrentDataRow() Is Nothing Then
                grvNnricambi.LeftCoord = 0
                grvNnricambi.FocusedColumn = ri_codart
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

    Public Overridable Sub AnnullaTutto()
        Try
            ' Default answer is No, so pressing Enter keeps the current work.
            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129876830719199219, "Attenzione!" & vbCrLf & "Annullare tutto e tornare alla schermata iniziale?")) = DialogResult.No Then Return

            ' Cleared before the reload so that Chiudi no longer asks about lost changes; the
            ' state returns to 0 only if the list reloads.
            bChiamataModificata = False
            If ApriElencoChiamate() Then SetStato(0)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function ApriElencoAttprevc() As Boolean
        Try
            ' Failure leaves the old binding in place and returns False.
            If Not oCleGchi.ApriElencoAttprevc(dsAttprevc) Then Return False

            grAttprevc.DataSource = Nothing
            dcAttprevc.DataSource = dsAttprevc.Tables("ATTPREVC")
            grAttprevc.DataSource = dcAttprevc
            dsAttprevc.AcceptChanges()

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Function ApriElencoChiamate() As Boolean
        Dim dtrT As DataRow
        Try
            If Not oCleGchi.ApriElencoChiamate(dsChia) Then
                ' State -1 is set when the call list cannot be loaded.
                SetStato(-1)
                Return False
            End If

            grChia.DataSource = Nothing
            dcChia.DataSource = dsChia.Tables("NNCHIAM")

            ' Colours are written while the grid is detached, then the grid is reattached to show
            ' the coloured rows.
            For Each dtrT In dsChia.Tables("NNCHIAM").Rows
                AssegnaColoriGriglia(dtrT)
            Next

            grChia.DataSource = dcChia
            dsChia.AcceptChanges()

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub ApriRicambi()
        Try
            If Not dsChia.Tables("RICAMBI").Columns.Contains("xx_seleziona") Then dsChia.Tables("RICAMBI").Columns.Add("xx_seleziona", GetType(String))

            grNnricambi.DataSource = Nothing
            dcNnricambi.DataSource = dsChia.Tables("RICAMBI")
            grNnricambi.DataSource = dcNnricambi
            dcNnricambi.MoveFirst()

            SetStato(3)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function AssegnaColoriGriglia(ByRef dtrT As DataRow) As Boolean
        Dim nRowState As DataRowState
        Try
            If dtrT Is Nothing Then Return True

            nRowState = dtrT.RowState

            ' Added without a type, the column holds text, so the ARGB integers are stored as
            ' strings.
            If Not dtrT.Table.Columns.Contains("backcolor_op_prior") Then dtrT.Table.Columns.Add("backcolor_op_prior")

            ' Matching is case-insensitive: "ALTA" becomes "alta" and gets red; any other priority
            ' leaves the colour cell untouched.
            Select Case NTSCStr(dtrT!op_prior).ToLower
                Case "bassa"
                    dtrT!backcolor_op_prior = Color.LimeGreen.ToArgb
                Case "normale"
                    dtrT!backcolor_op_prior = Color.Yellow.ToArgb
                Case "alta"
                    dtrT!backcolor_op_prior = Color.Red.ToArgb
            End Select

            ' Restores the Unchanged state so the colour alone does not mark a loaded row as
            ' modified; Added or Modified rows keep their state.
            If nRowState = DataRowState.Unchanged Then dtrT.AcceptChanges()

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Function Chiudi() As Boolean
        Try
            ' Returns True at once when nothing was changed; otherwise closing goes ahead only on
            ' Yes, with No as the default.
            If bChiamataModificata Then
                If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129848360893445754, "Attenzione!" & vbCrLf & "Chiudendo il programma verranno perse le eventuali modifiche apportate alle Chiamate/Attività." & vbCrLf & "Proseguire?")) = DialogResult.No Then Return False
            End If

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' nTipoOperazione 1 is unloading and 2 is charging material, and it only picks the messages
    ''' and the flag given to ScaricaRicambi; any other value gives an empty message text.
    ''' </summary>
    Public Overridable Sub CreaDocumentoDaRicambi(ByVal nTipoOperazione As Integer)
        Dim dtrRicambi() As DataRow
        Dim nNumdoc As Integer = 0
        Dim nAnno As Integer = 0
        Dim strTipork As String = ""
        Dim strSerie As String = ""
        Dim strMsg As String = ""
        Dim strOldCaption As String = tlbDescr.Caption
        Try
            ' The grid is saved first so that the selection and quantities read below match the
            ' stored rows.
            If Not NnricambiSalva() Then Return

            If dsChia.Tables("RICAMBI").Rows.Count = 0 Then
                Select Case nTipoOperazione
                    Case 1
                        strMsg = oApp.Tr(Me, 129878510757993649, "Attenzione!" & vbCrLf & "Non sono stati inseriti materiali." & vbCrLf & "Operazione di scarico materiale NON possibile.")
                    Case 2
                        strMsg = oApp.Tr(Me, 129878510929465077, "Attenzione!" & vbCrLf & "Non sono stati inseriti materiali." & vbCrLf & "Operazione di addebito materiale NON possibile.")
                End Select
                oApp.MsgBoxInfo(strMsg)
                Return
            End If

            ' Keeps rows that are selected and not yet invoiced; for example rows S/N, S/S and N/N
            ' leave only the first, and rows whose xx_seleziona is DBNull never match.
            dtrRicambi = dsChia.Tables("RICAMBI").Select("xx_seleziona = 'S' AND ri_fatturato = 'N'")
            If dtrRicambi.Length = 0 Then
                Select Case nTipoOperazione
                    Case 1
                        strMsg = oApp.Tr(Me, 129878511550170329, "Attenzione!" & vbCrLf & "Non sono state selezionate righe materiali" & vbCrLf & "oppure risultano già scaricate." & vbCrLf & "Operazione di scarico materiale NON possibile.")
                    Case 2
                        strMsg = oApp.Tr(Me, 129878511668322155, "Attenzione!" & vbCrLf & "Non sono state selezionate righe materiali" & vbCrLf & "oppure risultano già scaricate." & vbCrLf & "Operazione di addebito materiale NON possibile.")
                End Select
                oApp.MsgBoxInfo(strMsg)
                Return
            End If

            ' The call is saved before the document is created, so an error here stops before
            ' oCleGchi is touched.
            If Not SalvaChiamata(0) Then Return

            Me.Cursor = Cursors.WaitCursor
            Select Case nTipoOperazione
                Case 1
                    tlbDescr.Caption = oApp.Tr(Me, 129972067005716591, "Operazione di scarico materiale in corso...")
                Case 2
                    tlbDescr.Caption = oApp.Tr(Me, 129972067005716592, "Operazione di addebito materiale in corso...")
            End Select
            Me.Refresh()

            ' nStato and lCodchia are set on oCleGchi before ScaricaRicambi, which fills the type,
            ' number, series and year arguments by reference.
            oCleGchi.nStato = 1
            oCleGchi.lCodchia = oCleGchi.nCodiceChiamata
            ' Operation 1 passes False and anything else passes True.
            If Not oCleGchi.ScaricaRicambi(strTipork, nNumdoc, strSerie, nAnno, CBool(IIf(nTipoOperazione = 1, False, True))) Then Return

            ' Clears the selection, turns off both cancel buttons and rebinds the parts grid,
            ' which is expected to show the reloaded parts.
            cmdDesAll_Click(Me, Nothing)
            cmdAnnullaAttivita.Enabled = False
            cmdAnnullaRicambi.Enabled = False
            ApriRicambi()

            Me.Cursor = Cursors.Default
            tlbDescr.Caption = strOldCaption
            Me.Refresh()

            oApp.MsgBoxInfo(oApp.Tr(Me, 129877908985164149, "Operazione di scarico materiali effettuata."))
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every exit path, including the early returns, so the wait cursor and the
            ' working caption never stay on screen.
            Me.Cursor = Cursors.Default
            tlbDescr.Caption = strOldCaption
        End Try
    End Sub

    Public Overridable Sub EvadiAttivita(ByVal bEvadi As Boolean)
        Dim dtrAtt As DataRow
        Dim dtrT() As DataRow
        Try
            If Not oCleGchi.ApriChiamata(oCleGchi.nCodiceChiamata, dsChia) Then Return

            ' Only the first matching planned activity is opened; Exit For ignores the rest.
            dtrT = dsChia.Tables("ATTPREVC").Select("ap_codattp = " & oCleGchi.nCodiceAttivita)
            For Each dtrAtt In dtrT
                oCleGchi.AttivitApri(dsChia, dtrAtt)
                Exit For
            Next

            ' Reads row 0 of ATTIVIT, so AttivitApri must have filled it; with no rows this throws
            ' and GestError reports it.
            oCleGchi.AttivitdApriGriglia(dsChia, NTSCInt(dsChia.Tables("ATTIVIT").Rows(0)!ap_codattp))
            edAttconscNote.Text = NTSCStr(dsChia.Tables("ATTIVIT").Rows(0)!ap_note)

            If bEvadi Then
                dsChia.Tables("ATTIVIT").Rows(0)!ap_flevas = "S"
            Else
                dsChia.Tables("ATTIVIT").Rows(0)!ap_flevas = "C"
            End If
            ' Marks the flag change as accepted so it is not seen as a pending edit.
            dsChia.AcceptChanges()

            grAttconscd.DataSource = Nothing
            dcAttivitd.DataSource = dsChia.Tables("ATTIVITD")
            grAttconscd.DataSource = dcAttivitd

            SetStato(2)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Dim frmNuos As FRMCSNUOS
        Dim i As Integer = 0
        Dim oCldNuos As New CLE__CLDP
        frmNuos = Nothing
        Dim strT() As String

        ' Events raised by other forms are ignored before the base handler runs.
        If Not IsMyThrowRemoteEvent() Then Return

        MyBase.GestisciEventiEntity(sender, e)

        Try
            ' Text shorter than ten characters after trimming cannot hold a command and is
            ' skipped.
            If e.TipoEvento.Trim.Length < 10 Then Return

            ' Several commands can come in one event separated by "|"; each piece is matched on
            ' its first ten characters, so "NUOVONUOS:42" opens the dialog.
            strT = e.TipoEvento.Split("|"c)
            For i = 0 To strT.Length - 1
                Select Case strT(i).Substring(0, 10)
                    Case "NUOVONUOS:"
                        frmNuos = CType(NTSNewFormModal("FRMCSNUOS"), FRMCSNUOS)
                        frmNuos.Init(oMenu, oCldNuos, DittaCorrente, Nothing)
                        frmNuos.InitEntity(oCleGchi)
                        ' A message of "*" turns on the charge-parts mode of the dialog.
                        frmNuos.bCa2AddebitaRicambi = CBool(IIf(e.Message = "*", True, False))
                        frmNuos.ShowDialog()
                End Select
            Next
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The modal form is disposed even if the dialog raised an exception.
            If Not frmNuos Is Nothing Then frmNuos.Dispose()
            frmNuos = Nothing
        End Try
    End Sub

    Public Overridable Function NnricambiSalva() As Boolean
        Try
            ValidaLastControl()

            ' False from RicambiSalva is passed straight to the caller, so a failed save blocks
            ' both the row commit and document creation.
            If Not oCleGchi.RicambiSalva(False) Then Return False

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Function SalvaAttconsc() As Boolean
        Try
            ' Called by cmdRicambi_Click as the gate before the parts screen opens.
            ValidaLastControl()

            ' The memo text is written into row 0 of ATTIVIT before saving. This returns False
            ' when AttivitSalva reports a failure.
            dsChia.Tables("ATTIVIT").Rows(0)!ac_note = edAttconscNote.Text
            If Not oCleGchi.AttivitSalva(False) Then Return False

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
End Class
