' Saves a service call and controls which panel of the form is shown. SalvaChiamata first runs the
' spare-parts and activity saves, then checks for materials that were not discharged and asks for
' confirmation. For every operation other than a plain save, it calls SettaStatusChiamata, which
' loads the stored status into oCleGchi.strAsstStatus and lets the modal FRMCSASST dialog change
' it. That status, and a closing date for some statuses, is written into the NNCHIAM row before
' oCleGchi.SalvaChiamata persists dsChia. SetStato switches among six panels, sets the toolbar
' caption and buttons, and marks the call as modified for some states.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP

Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

#Region "Dichiarazione Variabili"

#End Region

#Region "SalvaChiamata"
    ''' <summary>
    ''' nTipoOperazione is 0 for save only, 1 for save and print, 2 for save and invoice, and 3 to
    ''' flag as invoiced and then proceed as 1 without asking. It returns True only when every step
    ''' succeeds; a failed helper, a refused prompt or an exception exits with False.
    ''' </summary>
    Public Overridable Function SalvaChiamata(ByVal nTipoOperazione As Integer) As Boolean

        SalvaChiamata = False
        Dim strMessaggio As String = ""

        Try

            ' Both helpers run before any check or prompt, and a False from either stops the save
            ' at once.
            If Not NnricambiSalva() Then
                SalvaChiamata = False
                Exit Function
            End If

            If Not SalvaAttconsc() Then
                SalvaChiamata = False
                Exit Function
            End If

            If nTipoOperazione <> 0 Then
                ' For any operation other than 0, a row selected (xx_seleziona = 'S') but not yet
                ' discharged (ri_scamat = 'N') blocks the save outright.
                If dsChia.Tables("RICAMBI").Select("xx_seleziona = 'S' and ri_scamat = 'N'").Length > 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129921104519015243, "Scaricare i materiali selezionati prima di procedere al salvataggio della chiamata."))
                    SalvaChiamata = False
                    Exit Function
                End If

                ' Rows with a nonzero quantity that are still not discharged only raise a warning;
                ' the default answer is No, and No aborts.
                If dsChia.Tables("RICAMBI").Select("ri_quant <> 0 and ri_scamat = 'N'").Length > 0 Then
                    If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129921106139614092, "Nella griglia dei ricambi sono presenti delle righe di materiali NON SCARICATI con quantità diversa da 0." & vbCrLf & "Procedere ugualmente alla chiusura della chiamata senza aver prima scaricato i materiali?")) = Windows.Forms.DialogResult.No Then
                        SalvaChiamata = False
                        Exit Function
                    End If
                End If
            End If

            If nTipoOperazione = 3 Then
                ' AcceptChanges turns the new ac_fatturato value into the row's original value, so
                ' the row no longer reports it as a pending change.
                dsChia.Tables("ATTCONSC").Rows(0).Item("ac_fatturato") = "S"
                dsChia.Tables("ATTCONSC").AcceptChanges()
            End If

            ' No message is built for 3, and any value outside 0 to 3 leaves the message empty.
            Select Case nTipoOperazione
                Case 0
                    strMessaggio = oApp.Tr(Me, 129876988424082031, "Procedere con il salvataggio della Chiamata?")
                Case 1
                    strMessaggio = oApp.Tr(Me, 129872663292500000, "Procedere con il salvataggio e la stampa a video della Chiamata?")
                Case 2
                    strMessaggio = oApp.Tr(Me, 129876975203232422, "Procedere con il salvataggio e la fatturazione della Chiamata?")
            End Select

            ' Operation 3 skips the confirmation and from here on behaves as 1. Example: 3 sets
            ' ac_fatturato to 'S', shows no prompt, opens the status dialog, saves, and then
            ' stores nCodattpPerStampa as for printing.
            If nTipoOperazione = 3 Then
                nTipoOperazione = 1
            Else
                If oApp.MsgBoxInfoYesNo_DefYes(strMessaggio) <> Windows.Forms.DialogResult.Yes Then
                    SalvaChiamata = False
                    Exit Function
                End If
            End If

            ' The flag is cleared in the Finally below; SettaStatusChiamata also clears it in its
            ' own Finally before it returns.
            oCleGchi.bChiusuraChiamata = True
            If nTipoOperazione <> 0 Then
                If Not SettaStatusChiamata() Then
                    SalvaChiamata = False
                    Exit Function
                End If
            End If

            If nTipoOperazione <> 0 Then
                With dsChia.Tables("NNCHIAM").Rows(0)
                    ' The status chosen in the dialog is copied into the first NNCHIAM row;
                    ' op_datchiu gets today's date only for status C or Z, and other statuses
                    ' leave it unchanged.
                    .Item("op_status") = oCleGchi.strAsstStatus

                    If oCleGchi.strAsstStatus = "C" Or oCleGchi.strAsstStatus = "Z" Then
                        .Item("op_datchiu") = IntSetDate(Now.ToShortDateString)
                    End If

                End With

                dsChia.Tables("NNCHIAM").AcceptChanges()
            End If

            If Not oCleGchi.SalvaChiamata(dsChia) Then
                SalvaChiamata = False
                Exit Function
            End If

            If nTipoOperazione = 1 Then
                nCodattpPerStampa = NTSCInt(dsChia.Tables("ATTCONSC").Rows(0).Item("ac_codattp"))
            End If

            ' After a successful save other than 0, the modified flag is reset and the call list
            ' reopened; SetStato(0) runs only if reopening succeeds.
            If nTipoOperazione <> 0 Then
                bChiamataModificata = False
                If ApriElencoChiamate() Then SetStato(0)
            End If

            SalvaChiamata = True
        Catch ex As Exception
            ' Any exception is logged through GestError, and the function returns False.
            SalvaChiamata = False
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGchi.bChiusuraChiamata = False
        End Try

    End Function
#End Region

#Region "Set Stato"
    ''' <summary>
    ''' Maps nStato to one panel: -1 to pnTab6, 0 to pnTab1, 1 to pnTab2, 2 to pnTab3, 3 to pnTab4
    ''' and 4 to pnTab5. Each case shows that panel, hides the other five and brings it to the
    ''' front.
    ''' </summary>
    Overridable Sub SetStato(ByVal nStato As Integer)

        Dim strNote As String = ""

        Try
            Select Case nStato
                Case -1
                    GctlSetVisEnab(Me.pnTab6, True)
                    Me.pnTab1.Visible = False
                    Me.pnTab2.Visible = False
                    Me.pnTab3.Visible = False
                    Me.pnTab4.Visible = False
                    Me.pnTab5.Visible = False
                    Me.pnTab6.BringToFront()

                Case 0
                    GctlSetVisEnab(Me.pnTab1, True)
                    Me.pnTab2.Visible = False
                    Me.pnTab3.Visible = False
                    Me.pnTab4.Visible = False
                    Me.pnTab5.Visible = False
                    Me.pnTab6.Visible = False
                    Me.pnTab1.BringToFront()

                Case 1
                    GctlSetVisEnab(Me.pnTab2, True)
                    Me.pnTab1.Visible = False
                    Me.pnTab3.Visible = False
                    Me.pnTab4.Visible = False
                    Me.pnTab5.Visible = False
                    Me.pnTab6.Visible = False
                    Me.pnTab2.BringToFront()

                Case 2
                    GctlSetVisEnab(Me.pnTab3, True)
                    Me.pnTab1.Visible = False
                    Me.pnTab2.Visible = False
                    Me.pnTab4.Visible = False
                    Me.pnTab5.Visible = False
                    Me.pnTab6.Visible = False
                    Me.pnTab3.BringToFront()

                Case 3
                    GctlSetVisEnab(Me.pnTab4, True)
                    Me.pnTab1.Visible = False
                    Me.pnTab2.Visible = False
                    Me.pnTab3.Visible = False
                    Me.pnTab5.Visible = False
                    Me.pnTab6.Visible = False
                    Me.pnTab4.BringToFront()

                Case 4
                    ' The notes come from the current row of the grid named by strChiamante. Blank
                    ' notes show a message and exit before any panel changes, so the previous
                    ' panel, caption and buttons stay. An unlisted strChiamante opens the notes
                    ' panel with empty text.
                    Select Case strChiamante
                        Case "NNCHIAM"
                            If NTSCStr(grvChia.NTSGetCurrentDataRow.Item("op_note")).Trim = "" Then
                                oApp.MsgBoxInfo(oApp.Tr(Me, 129848273064743526, "Attenzione!" & vbCrLf & "Non ci sono note da visualizzare per la Chiamata corrente."))
                                Exit Sub
                            Else
                                strNote = NTSCStr(grvChia.NTSGetCurrentDataRow.Item("op_note")).Trim
                            End If
                        Case "ATTPREVC"
                            If NTSCStr(Me.grvAttprevc.NTSGetCurrentDataRow.Item("ap_note")).Trim = "" Then
                                oApp.MsgBoxInfo(oApp.Tr(Me, 129848321352354803, "Attenzione!" & vbCrLf & "Non ci sono note da visualizzare per l'Attività corrente."))
                                Exit Sub
                            Else
                                strNote = NTSCStr(Me.grvAttprevc.NTSGetCurrentDataRow.Item("ap_note")).Trim
                            End If
                    End Select
                    GctlSetVisEnab(Me.pnTab5, True)
                    Me.pnTab1.Visible = False
                    Me.pnTab2.Visible = False
                    Me.pnTab3.Visible = False
                    Me.pnTab4.Visible = False
                    Me.pnTab6.Visible = False
                    Me.pnTab5.BringToFront()
                    Me.edNote.Text = strNote
            End Select

            ' States 2 and 3, and any value outside -1 to 4, set bChiamataModificata; the other
            ' states leave it as it was.
            Select Case nStato
                Case -1, 0, 1, 4
                Case Else
                    bChiamataModificata = True
            End Select

            Select Case nStato
                Case -1
                    Me.tlbDescr.Caption = ""
                Case 0
                    Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716600, "ELENCO INTERVENTI DA EVADERE")
                Case 1
                    Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716601, "ELENCO ATTIVITA' DA EVADERE")
                Case 2
                    Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716602, "DETTAGLIO ATTIVITA' ESEGUITA")
                Case 3
                    Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716603, "ELENCO MATERIALE UTILIZZATO")
                Case 4
                    Select Case strChiamante
                        Case "NNCHIAM"
                            Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716604, "NOTE CHIAMATA")
                        Case "ATTPREVC"
                            Me.tlbDescr.Caption = oApp.Tr(Me, 129972067005716605, "NOTE ATTIVITA' DA EVADERE")
                    End Select
            End Select

            ' The record toolbar buttons appear only in state 3, the materials panel; every other
            ' state hides them.
            Select Case nStato

                Case 3
                    GctlSetVisEnab(Me.tlbRecordNuovo, True)
                    GctlSetVisEnab(Me.tlbRecordSalva, True)
                    GctlSetVisEnab(Me.tlbRecordRipristina, True)
                    GctlSetVisEnab(Me.tlbRecordCancella, True)
                    GctlSetVisEnab(Me.tlbZoom, True)
                Case Else
                    Me.tlbRecordNuovo.Visible = False
                    Me.tlbRecordSalva.Visible = False
                    Me.tlbRecordRipristina.Visible = False
                    Me.tlbRecordCancella.Visible = False
                    Me.tlbZoom.Visible = False
            End Select

            ' Only states -1 and 0 pass False for the two cancel buttons; other states leave them
            ' as they were.
            Select Case nStato
                Case -1, 0
                    GctlSetVisEnab(Me.cmdAnnullaAttivita, False)
                    GctlSetVisEnab(Me.cmdAnnullaRicambi, False)
            End Select

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Imposta status di chiusura della chiamata"
    ''' <summary>
    ''' Loads the stored status of the call selected in grvChia into oCleGchi.strAsstStatus, then
    ''' opens the modal FRMCSASST dialog, which receives oCleGchi. It returns True only when a
    ''' non-empty status remains after the dialog; a failed code check, an empty status or an
    ''' exception returns False.
    ''' </summary>
    Public Overridable Function SettaStatusChiamata() As Boolean
        'verifico se il codice è disponibile

        Dim dtVal As New DataTable
        Dim oChilContr As New CLE__CLDP
        Dim frmAsst As FRMCSASST = Nothing
        Dim g_strMsgErr As String

        SettaStatusChiamata = False

        Try
            ' The code check fills dtVal with the NNCHIAM record of the current call; a False
            ' result stops before the dialog opens.
            If Not oMenu.ValCodiceDb(CLN__STD.NTSCStr(Me.grvChia.NTSGetCurrentDataRow.Item("op_codchia")), DittaCorrente, "NNCHIAM", "N", "", dtVal, "", "", "") Then
                SettaStatusChiamata = False
                Exit Function
            End If
            ' This reads the first row, so a successful check is expected to leave at least one
            ' row; the entity passed to the dialog already holds the stored status.
            oCleGchi.strAsstStatus = CLN__STD.NTSCStr(dtVal.Rows(0).Item("op_status"))
            dtVal.Clear()
            dtVal.Dispose()

            frmAsst = DirectCast(Me.NTSNewFormModal("FRMCSASST"), FRMCSASST)
            frmAsst.Init(oMenu, oChilContr, DittaCorrente, Nothing)
            frmAsst.InitEntity(oCleGchi)
            frmAsst.ShowDialog()

            ' An empty status after the dialog closes is treated as no choice made.
            If oCleGchi.strAsstStatus = "" Then
                SettaStatusChiamata = False
                Exit Function
            End If

            SettaStatusChiamata = True
        Catch ex As Exception
            g_strMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every exit path: it disposes the dialog and the table and clears
            ' bChiusuraChiamata, including when returning True to SalvaChiamata.
            If Not frmAsst Is Nothing Then frmAsst.Dispose()
            frmAsst = Nothing
            dtVal.Clear()
            dtVal.Dispose()

            oCleGchi.bChiusuraChiamata = False
        End Try

    End Function

#End Region

End Class
