' Drives a record form's data binding and screen states. Bindcontrols maps each edit, label and
' check control to a column of the nnchiam or attivit tables and attaches bindings only for tables
' that hold rows. SetStato0 returns the form to an empty new-record state, while SetStato1
' switches it to a loaded record; its toolbar and frame settings depend on the selected tab,
' oCleGchi.strEditMode and whether ATTPREVC or ATTCONSC hold rows. State is shared through
' oCleGchi (nStato, strEditMode, bScaduto, change flags) and the dsGchi dataset. The click
' handlers open modal child forms and copy their results back into controls or the current row.
Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

    ''' <summary>
    ''' Can be called again after a reload, because it starts by clearing the form's bindings and
    ''' then rebuilds them from the field names below.
    ''' </summary>
    Public Overridable Sub Bindcontrols()

        Try

            ' Clearing first means the NTSFormAddDataBinding calls at the end of this method start
            ' from a form with no bindings.
            NTSFormClearDataBinding(Me)


            ' Each NTSDbField holds a "table.column" string. Controls in this block point at
            ' nnchiam columns. The xx_ columns are mostly shown in labels next to the op_ code
            ' they belong to.
            Me.edOp_codchia.NTSDbField = "nnchiam.op_codchia"
            Me.edOp_codlead.NTSDbField = "nnchiam.op_codlead"
            Me.lbXx_codlead.NTSDbField = "nnchiam.xx_codlead"
            Me.cbOp_prior.NTSDbField = "nnchiam.op_prior"
            Me.edOp_datchia.NTSDbField = "nnchiam.op_datchia"
            Me.edXx_orachia.NTSDbField = "nnchiam.xx_orachia"
            Me.edOp_opricc.NTSDbField = "nnchiam.op_opricc"
            Me.lbXx_opricc.NTSDbField = "nnchiam.xx_opricc"
            Me.edOp_codperv.NTSDbField = "nnchiam.op_codperv"
            Me.lbXx_codperv.NTSDbField = "nnchiam.xx_codperv"
            Me.edOp_respcl.NTSDbField = "nnchiam.op_respcl"
            Me.lbXx_respcl.NTSDbField = "nnchiam.xx_respcl"
            Me.edOp_persona.NTSDbField = "nnchiam.op_persona"
            Me.edOp_codart.NTSDbField = "nnchiam.op_codart"
            Me.lbXx_codart.NTSDbField = "nnchiam.xx_codart"
            Me.edOp_matric1.NTSDbField = "nnchiam.op_matric1"
            Me.edOp_oggetto.NTSDbField = "nnchiam.op_oggetto"
            Me.edOp_codtchi.NTSDbField = "nnchiam.op_codtchi"
            Me.lbXx_codtchi.NTSDbField = "nnchiam.xx_codtchi"
            Me.edOp_datscad.NTSDbField = "nnchiam.op_datscad"
            Me.edXx_orascad.NTSDbField = "nnchiam.xx_orascad"
            Me.edOp_codprob.NTSDbField = "nnchiam.op_codprob"
            Me.lbXx_codprob.NTSDbField = "nnchiam.xx_codprob"
            Me.cbOp_status.NTSDbField = "nnchiam.op_status"
            Me.edOp_opresp.NTSDbField = "nnchiam.op_opresp"
            Me.lbXx_opresp.NTSDbField = "nnchiam.xx_opresp"
            ' Check boxes are bound through their NTSText sub-control rather than through the
            ' check box itself.
            Me.ckOp_assegnato.NTSText.NTSDbField = "nnchiam.op_assegnato"
            Me.edOp_opinc.NTSDbField = "nnchiam.op_opinc"
            Me.lbXx_opinc.NTSDbField = "nnchiam.xx_opinc"
            Me.edOp_codmsos.NTSDbField = "nnchiam.op_codmsos"
            Me.lbXx_codmsos.NTSDbField = "nnchiam.xx_codmsos"
            Me.edOp_datchiu.NTSDbField = "nnchiam.op_datchiu"
            Me.edXx_orachiu.NTSDbField = "nnchiam.xx_orachiu"
            Me.edOp_numcontr.NTSDbField = "nnchiam.op_numcontr"
            Me.edOp_idprepag.NTSDbField = "nnchiam.op_idprepag"
            Me.edOp_note.NTSDbField = "nnchiam.op_note"
            Me.ckOp_apcomm.NTSText.NTSDbField = "nnchiam.op_apcomm"
            Me.edOp_commeca.NTSDbField = "nnchiam.op_commeca"
            Me.lbXx_opcommeca.NTSDbField = "nnchiam.xx_commeca"
            Me.edOp_contofat.NTSDbField = "nnchiam.op_contofat"
            Me.lbXx_opcontofat.NTSDbField = "nnchiam.xx_contofat"
            Me.edOp_contofatf.NTSDbField = "nnchiam.op_contofatf"
            Me.lbXx_opcontofatf.NTSDbField = "nnchiam.xx_contofatf"
            Me.edOp_numcontrp.NTSDbField = "nnchiam.op_numcontrp"
            Me.edOp_codcena.NTSDbField = "nnchiam.op_codcena"
            Me.lbXx_opcodcena.NTSDbField = "nnchiam.xx_codcena"
            Me.edOp_codcfam.NTSDbField = "nnchiam.op_codcfam"
            Me.lbXx_opcodcfam.NTSDbField = "nnchiam.xx_codcfam"
            Me.ckOp_rma.NTSText.NTSDbField = "nnchiam.op_rma"
            Me.ckOp_arrmat.NTSText.NTSDbField = "nnchiam.op_arrmat"
            Me.ckOp_restmat.NTSText.NTSDbField = "nnchiam.op_restmat"
            Me.edOp_cup.NTSDbField = "nnchiam.op_cup"
            Me.edOp_cig.NTSDbField = "nnchiam.op_cig"
            Me.edOp_riferimpa.NTSDbField = "nnchiam.op_riferimpa"
            ' From here on, the fields point at attivit columns, split between the ap_ and ac_
            ' prefixes, with xx_ columns for labels and the time parts.
            Me.edAp_dataprev.NTSDbField = "attivit.ap_dataprev"
            Me.edXx_oraprev.NTSDbField = "attivit.xx_oraprev"
            Me.edAp_codtchi.NTSDbField = "attivit.ap_codtchi"
            Me.lbXx_apcodtchi.NTSDbField = "attivit.xx_codtchi"
            Me.edAp_oggetto.NTSDbField = "attivit.ap_oggetto"
            Me.edAp_codtaco.NTSDbField = "attivit.ap_codtaco"
            Me.lbXx_apcodtaco.NTSDbField = "attivit.xx_codtaco"
            Me.edAp_opinc.NTSDbField = "attivit.ap_opinc"
            Me.lbXx_apopinc.NTSDbField = "attivit.xx_apopinc"
            Me.edAp_luogo.NTSDbField = "attivit.ap_luogo"
            Me.edAp_persona.NTSDbField = "attivit.ap_persona"
            Me.edAp_note.NTSDbField = "attivit.ap_note"
            Me.edAp_seqgiro.NTSDbField = "attivit.ap_seqgiro"
            Me.edAp_idprepag.NTSDbField = "attivit.ap_idprepag"
            Me.ckAp_flevas.NTSText.NTSDbField = "attivit.ap_flevas"
            Me.ckAp_conferm.NTSText.NTSDbField = "attivit.ap_conferm"
            Me.ckAp_confermato.NTSText.NTSDbField = "attivit.ap_confermato"
            Me.edAc_dataesec.NTSDbField = "attivit.ac_dataesec"
            Me.edXx_oraesec.NTSDbField = "attivit.xx_oraesec"
            Me.edAc_opinc.NTSDbField = "attivit.ac_opinc"
            Me.lbXx_acopinc.NTSDbField = "attivit.xx_acopinc"
            Me.edAc_note.NTSDbField = "attivit.ac_note"
            Me.ckAc_fatturato.NTSText.NTSDbField = "attivit.ac_fatturato"
            Me.lbAc_codattc.NTSDbField = "attivit.ac_codattc"

            ' A binding source is attached only when its table has rows. With an empty table, the
            ' controls keep their field names but receive no binding from that source. NNCHIAM,
            ' ATTPREVC and ATTIVIT are checked in that order.
            If dsGchi.Tables("NNCHIAM").Rows.Count > 0 Then
                NTSFormAddDataBinding(dcGchi, Me)
            End If
            If dsGchi.Tables("ATTPREVC").Rows.Count > 0 Then
                NTSFormAddDataBinding(dcAttprevc, Me)
            End If
            If dsGchi.Tables("ATTIVIT").Rows.Count > 0 Then
                NTSFormAddDataBinding(dcAttivit, Me)
            End If
        Catch ex As Exception
            ' Errors are handed to CLN__STD.GestError and not rethrown, so bindings set before the
            ' failure stay in place.
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Sets oCleGchi.bScaduto to True only when edOp_datscad is filled, the status is neither C nor
    ''' Z, and the date built below is not later than now.
    ''' </summary>
    Public Overridable Sub ChiamataScaduta()
        Dim strData, strTimeZone As String
        strData = ""
        strTimeZone = ""

        Try
            ' The flag is reset first so that every early exit below leaves it False.
            oCleGchi.bScaduto = False
            If edOp_datscad.Text.Trim = "" Then Exit Sub
            Dim strStat As String
            strStat = Me.cbOp_status.SelectedValue
            ' Statuses C and Z never count as expired, whatever the date.
            If strStat = "C" Or strStat = "Z" Then
                Exit Sub
            End If
            'Elimino i secondi
            strTimeZone = Strings.Left(Strings.Right(System.DateTime.Now.ToString, 3), 1)
            ' The separator is the third-from-last character of DateTime.Now.ToString, so it
            ' follows the current culture's time format. For example, a clock ending in "14:05:37"
            ' gives Right = ":37" and Left = ":". The built string is the field's date plus the
            ' current hour, the minute padded to two digits, and "00". The hour is not padded, so
            ' 9:05 gives "9:05:00".
            strData = CLN__STD.IntSetDate(edOp_datscad.Text) & " " & System.DateTime.Now.Hour & strTimeZone & System.DateTime.Now.Minute.ToString.PadLeft(2, "0"c) & strTimeZone & "00"
            ' Only the date comes from the field, and the time is the current one with zero
            ' seconds. When both strings parse, a date equal to today therefore compares as not
            ' later than now, and the flag is set from that day onward.
            If CLN__STD.NTSCDate(strData) <= CLN__STD.NTSCDate(System.DateTime.Now.ToString) Then
                oCleGchi.bScaduto = True
            End If
        Catch Exc As Exception
            Dim msgErr As String = CLN__STD.GestError(Exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the edit mode back to "N", the same value SetStato0 assigns. SetStato1 branches on the
    ''' other modes, "I" and "M".
    ''' </summary>
    Public Overridable Sub ResetEditMode()

        Try
            oCleGchi.strEditMode = "N"


        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the form to the empty state used before a record is loaded: most toolbar commands
    ''' are disabled, the header fields are hidden, the pending changes are accepted and the
    ''' per-record values in oCleGchi are reset.
    ''' </summary>
    Public Overridable Sub SetStato0()

        Try
            ' The filter frame is passed to GctlSetVisEnab only when CLN__STD.IsBis is False.
            If Not CLN__STD.IsBis Then
                Me.GctlSetVisEnab(Me.fmFilt, True)
            End If

            ' SetStato1 marks the other state with the literal 1 instead of a GchiStati member.
            oCleGchi.nStato = GchiStati.GchiNuovo

            Me.cmdOfferteAperte.Enabled = False
            Me.GctlSetVisEnab(Me.edOp_codtchi, False)

            oCleGchi.bGiaChiestoIDPrepag = False

            Me.GctlSetVisEnab(Me.edOp_codchia, False)
            Me.tsGchi.Visible = False


            Me.lbOp_datchia.Visible = False
            Me.edOp_datchia.Visible = False
            Me.edXx_orachia.Visible = False

            Me.lbNnc_tpdetcan.Visible = False
            Me.cbOp_prior.Visible = False
            Me.cbOp_status.Visible = False


            ' Both the File and Record toolbar commands are disabled here, so no record action can
            ' run until SetStato1 re-evaluates them.
            GctlSetVisEnab(Me.tlbNuovo, False)

            GctlSetVisEnab(Me.tlbApri, False)
            Me.tlbSalva.Enabled = False
            Me.tlbSalvaApri.Enabled = False
            Me.tlbRipristina.Enabled = False
            Me.tlbCancella.Enabled = False

            Me.tlbRecordNuovo.Enabled = False
            Me.tlbRecordSalva.Enabled = False
            Me.tlbRecordRipristina.Enabled = False
            Me.tlbRecordCancella.Enabled = False

            Me.tlbFile.Enabled = False
            Me.tlbRecord.Enabled = False
            Me.tlbRecordNuovaEmail.Enabled = False
            Me.tlbRecordApriEmail.Enabled = False
            Me.tlbRecordApriAttprevc.Enabled = False
            Me.tlbRecordApriAttconsc.Enabled = False
            Me.tlbRecordNote.Enabled = False
            Me.tlbRecordZoomOperatore.Enabled = False
            Me.tlbRecordRicercaLeadApp.Enabled = False
            Me.tlbRecordOffertaDaChiamata.Enabled = False
            Me.tlbRecordApriOfferta.Enabled = False
            Me.tlbRecordAggancia.Enabled = False
            Me.tlbStrumenti.Enabled = False
            Me.tlbStampa.Enabled = False
            Me.tlbStampaVideo.Enabled = False
            Me.tlbStampaPdf.Enabled = False

            grVisAttprevc.Visible = False

            ' AcceptChanges makes the dataset's current content count as unchanged. The two change
            ' flags are cleared together with it so they agree with the dataset. The whole step is
            ' skipped when dsGchi is Nothing.
            If Not dsGchi Is Nothing Then
                dsGchi.AcceptChanges()
                oCleGchi.bHasChanges = False
                oCleGchi.bAttivitHasChanges = False
            End If

            Me.tsGchi.SelectedTabPageIndex = 0

            Me.GctlSetVisEnab(Me.edOp_codart, False)
            Me.GctlSetVisEnab(Me.cmdGeneraCommessa, False)

            oCleGchi.strEditMode = "N"

            oCleGchi.bScaduto = False

            ' The previous-value fields are reset to -1 or to an empty string, so nothing carries
            ' over from the record shown before.
            oCleGchi.lNumcontrPrev = -1
            oCleGchi.strPriorPrev = ""
            oCleGchi.strDatchiaPrev = ""
            oCleGchi.dOrachiaPrev = -1

            ' The code field is set to "0" and receives focus, ready for the next code entry.
            Me.edOp_codchia.Text = "0"
            Me.edOp_codchia.Focus()

            ' The edMatrprod text is cleared as part of the same reset.
            edMatrprod.Text = ""


        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Moves the form to the loaded-record state. It first applies settings common to all tabs,
    ''' then per-tab settings, and finally edit-mode settings that override fmFrame2 on every tab.
    ''' </summary>
    Public Overridable Sub SetStato1()
        Dim b1, b2, bVsrc, bVdest As Boolean
        bVdest = False
        bVsrc = False
        b2 = False
        b1 = False
        Dim strApcccl As String

        Try
            oCleGchi.nStato = 1


            fmFilt.Visible = False
            GctlSetVisEnab(Me.edOp_codtchi, False)
            Me.edOp_codchia.Enabled = False

            ' The operator field and its zoom button go through GctlSetVisEnab only when
            ' ckOp_assegnato is checked. Otherwise, both are simply disabled.
            If Me.ckOp_assegnato.Checked Then
                GctlSetVisEnab(Me.edOp_opinc, True)
                GctlSetVisEnab(Me.cmdZoomOpopinc, True)
            Else
                Me.edOp_opinc.Enabled = False
                Me.cmdZoomOpopinc.Enabled = False
            End If

            Me.GctlSetVisEnab(Me.tsGchi, True)

            GctlSetVisEnab(Me.lbOp_datchia, True)
            GctlSetVisEnab(Me.edOp_datchia, True)
            GctlSetVisEnab(Me.edXx_orachia, True)

            GctlSetVisEnab(Me.lbNnc_tpdetcan, True)
            GctlSetVisEnab(Me.cbOp_prior, True)
            GctlSetVisEnab(Me.cbOp_status, True)

            Me.tlbNuovo.Enabled = False
            Me.tlbApri.Enabled = False
            GctlSetVisEnab(Me.tlbSalva, False)
            GctlSetVisEnab(Me.tlbSalvaApri, False)
            GctlSetVisEnab(Me.tlbRipristina, False)

            ' tlbCancella is touched only in edit mode "M".
            If oCleGchi.strEditMode = "M" Then GctlSetVisEnab(Me.tlbCancella, False)
            GctlSetVisEnab(Me.tlbZoom, False)

            GctlSetVisEnab(Me.tlbImpostaStampante, False)
            GctlSetVisEnab(Me.tlbStampa, False)
            GctlSetVisEnab(Me.tlbStampaVideo, False)
            GctlSetVisEnab(Me.tlbStampaPdf, False)
            GctlSetVisEnab(Me.tlbStrumenti, False)


            GctlSetVisEnab(Me.tlbFile, False)

            ' All Record commands are disabled first, so the Select below only has to decide which
            ' ones to pass to GctlSetVisEnab for the current tab.
            Me.tlbRecordNuovo.Enabled = False
            Me.tlbRecordSalva.Enabled = False
            Me.tlbRecordRipristina.Enabled = False
            Me.tlbRecordCancella.Enabled = False
            GctlSetVisEnab(Me.tlbRecord, False)
            Me.tlbRecordNuovaEmail.Enabled = False
            Me.tlbRecordApriEmail.Enabled = False
            Me.tlbRecordApriAttprevc.Enabled = False
            Me.tlbRecordApriAttconsc.Enabled = False
            Me.tlbRecordNote.Enabled = False
            Me.tlbRecordZoomOperatore.Enabled = False
            Me.tlbRecordRicercaLeadApp.Enabled = False
            Me.tlbRecordOffertaDaChiamata.Enabled = False
            Me.tlbRecordApriOfferta.Enabled = False
            Me.tlbRecordAggancia.Enabled = False
            Me.tlbRicambi.Enabled = False

            ' Only tab 0 and tab 1 get extra settings. Any other tab index keeps just the common
            ' settings above.
            Select Case Me.tsGchi.SelectedTabPageIndex
                Case 0
                    GctlSetVisEnab(Me.tlbRecordNuovo, False)
                    GctlSetVisEnab(Me.tlbRecordApriAttprevc, False)
                    GctlSetVisEnab(Me.tlbRecordApriAttconsc, False)
                    GctlSetVisEnab(Me.tlbRecordZoomOperatore, False)
                    GctlSetVisEnab(Me.tlbRecordRicercaLeadApp, False)



                    bVdest = False
                    bVsrc = False
                    ' The IsNothing checks let a dataset without ATTPREVC or ATTCONSC count as
                    ' having no rows instead of failing. bVdest reflects ATTPREVC and bVsrc
                    ' reflects ATTCONSC.
                    If Not IsNothing(dsGchi.Tables("ATTPREVC")) Then
                        If dsGchi.Tables("ATTPREVC").Rows.Count > 0 Then
                            bVdest = True
                        End If
                    End If
                    If Not IsNothing(dsGchi.Tables("ATTCONSC")) Then
                        If dsGchi.Tables("ATTCONSC").Rows.Count > 0 Then
                            bVsrc = True
                        End If
                    End If

                    ' When either related table has rows, the offer and link commands go through
                    ' GctlSetVisEnab and the type code field is disabled.
                    If bVdest Or bVsrc Then
                        GctlSetVisEnab(Me.tlbRecordOffertaDaChiamata, False)
                        GctlSetVisEnab(Me.tlbRecordApriOfferta, False)
                        GctlSetVisEnab(Me.tlbRecordAggancia, False)
                        Me.edOp_codtchi.Enabled = False
                    End If

                    If bVdest Then
                        'App evasa
                        GctlSetVisEnab(Me.tlbRecordApriAttprevc, False)
                        GctlSetVisEnab(Me.tlbRecordApriOfferta, False)
                        GctlSetVisEnab(Me.tlbRecordAggancia, False)

                        GctlSetVisEnab(Me.grVisAttprevc, True)
                    End If

                    If bVsrc Then
                        GctlSetVisEnab(Me.tlbRecordApriAttconsc, False)
                        GctlSetVisEnab(Me.grVisAttprevc, True)
                    End If

                    ' These two calls run whatever bVdest and bVsrc were. They are therefore the
                    ' last per-tab settings for the grid and the frame before the edit-mode block
                    ' below.
                    GctlSetVisEnab(Me.grVisAttprevc, False)
                    GctlSetVisEnab(Me.fmFrame2, False)

                    ' In insert mode, statuses C and Z hide fmFrame2 directly. The grid is hidden
                    ' when neither related table has rows.
                    If oCleGchi.strEditMode = "I" Then
                        Select Case Me.cbOp_status.SelectedValue
                            Case "C", "Z"
                                Me.fmFrame2.Visible = False
                            Case Else
                                GctlSetVisEnab(Me.fmFrame2, False)
                        End Select
                        If bVdest = False And bVsrc = False Then
                            Me.grVisAttprevc.Visible = False
                        End If
                    End If

                Case 1 'Note
                    b2 = False
                    ' On the Note tab, b2 tracks ATTPREVC rows and b1 tracks ATTCONSC rows, each
                    ' gating its own group of mail, note and offer commands.
                    If Not IsNothing(dsGchi.Tables("ATTPREVC")) Then
                        If dsGchi.Tables("ATTPREVC").Rows.Count > 0 Then
                            b2 = True
                        End If
                    End If

                    If b2 Then
                        GctlSetVisEnab(Me.tlbRecordNuovaEmail, False)
                        GctlSetVisEnab(Me.tlbRecordApriEmail, False)
                        GctlSetVisEnab(Me.tlbRecordNote, False)
                        GctlSetVisEnab(Me.tlbRecordOffertaDaChiamata, False)
                        GctlSetVisEnab(Me.tlbRecordApriOfferta, False)
                        GctlSetVisEnab(Me.tlbRecordAggancia, False)
                    End If

                    GctlSetVisEnab(Me.tlbRecordNuovo, False)
                    GctlSetVisEnab(Me.tlbRecordSalva, False)
                    GctlSetVisEnab(Me.tlbRecordRipristina, False)
                    GctlSetVisEnab(Me.tlbRecordZoomOperatore, False)


                    b1 = False
                    If Not IsNothing(dsGchi.Tables("ATTCONSC")) Then
                        If dsGchi.Tables("ATTCONSC").Rows.Count > 0 Then
                            b1 = True
                        End If
                    End If

                    If b1 Then
                        GctlSetVisEnab(Me.tlbRecordNuovaEmail, False)
                        GctlSetVisEnab(Me.tlbRecordApriEmail, False)
                        GctlSetVisEnab(Me.tlbRecordNote, False)
                        GctlSetVisEnab(Me.tlbRecordOffertaDaChiamata, False)
                    End If

                    ' These calls run regardless of b1 and b2, so they fix the final state of the
                    ' spare-parts, note and record-editing commands on this tab.
                    GctlSetVisEnab(Me.tlbRicambi, False)
                    GctlSetVisEnab(Me.tlbRecordNote, False)
                    GctlSetVisEnab(Me.tlbRecordNuovo, False)
                    GctlSetVisEnab(Me.tlbRecordSalva, False)
                    GctlSetVisEnab(Me.tlbRecordRipristina, False)
                    GctlSetVisEnab(Me.tlbRecordCancella, False)

            End Select

            ' Runs after the tab block and so decides fmFrame2 on every tab. In mode "I", status C
            ' or Z passes True and any other status hides the frame. Mode "M" passes True. Mode
            ' "N" leaves the frame as the tab block set it.
            Select Case oCleGchi.strEditMode
                Case "I"
                    strApcccl = cbOp_status.SelectedValue
                    Select Case strApcccl
                        Case "C", "Z"
                            GctlSetVisEnab(fmFrame2, True)
                        Case Else
                            fmFrame2.Visible = False
                    End Select
                Case "M"
                    GctlSetVisEnab(Me.fmFrame2, True)
            End Select

            ' Once ckOp_apcomm is checked, the generate button is disabled.
            If ckOp_apcomm.Checked Then
                Me.cmdGeneraCommessa.Enabled = False
            End If

            Me.edOp_codlead.Focus()



        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Opens FRMCSVDLE for the code in edOp_codlead. It does nothing when that text converts to 0.
    ''' </summary>
    Public Overridable Sub cmdDatiLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDatiLead.Click
        Dim oCleVdle As New SytaVan.CLE__CLDP
        Dim oFrm As FRMCSVDLE = Nothing


        Try

            If CLN__STD.NTSCInt(edOp_codlead.Text) = 0 Then Exit Sub

            ' The code reaches the child form through oCleGchi.lVdleCodlead. It is set before Init
            ' and InitEntity so the child can read it when it starts.
            oCleGchi.lVdleCodlead = CLN__STD.NTSCInt(edOp_codlead.Text)
            oFrm = NTSNewFormModal("FRMCSVDLE")
            oFrm.Init(oMenu, oCleVdle, DittaCorrente, Nothing)
            oFrm.InitEntity(oCleGchi)
            oFrm.ShowDialog()

        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not (oFrm Is Nothing) Then
                oFrm.Dispose()
            End If
            oFrm = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Shows the problem description in FRMDBMSGB and writes the code back only when the dialog
    ''' ends with bOk. A code that converts to 0 skips the dialog.
    ''' </summary>
    Public Overridable Sub cmdDesprob_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDesprob.Click
        Dim oCleDP As New SytaVan.CLE__CLDP
        Dim oFrm As FRMDBMSGB = Nothing

        Try
            If CLN__STD.NTSCInt(edOp_codprob.Text) = 0 Then Exit Sub

            ' strPar1 selects the lookup, and strPar2 carries the current code into the dialog.
            ' The same oCleDP object is read back afterwards, so any change the dialog makes to
            ' strPar2 is what gets stored.
            oCleDP.strPar1 = "ZOOMTABPROB"
            oCleDP.strPar2 = edOp_codprob.Text
            oFrm = NTSNewFormModal("FRMDBMSGB")
            oFrm.Init(oMenu, oCleDP, DittaCorrente, Nothing)
            oFrm.edMess.Text = lbXx_codprob.Text
            oFrm.Text = "Descrizione problema"
            oFrm.ShowDialog()
            If oFrm.bOk Then
                ' The value is written into the NNCHIAM row at the binding position of dcGchi, not
                ' into the text box, so it reaches the control through the binding.
                Me.dsGchi.Tables("NNCHIAM").Rows(Me.dcGchi.Position).Item("op_codprob") = oCleDP.strPar2

            End If

        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not (oFrm Is Nothing) Then
                oFrm.Dispose()
            End If
            oFrm = Nothing

        End Try
    End Sub


    ''' <summary>
    ''' Opens FRMCSDCHI and then fills the article and serial fields. It prefers the values returned
    ''' through oCleGchi, and falls back to the first NNCHIMAT row.
    ''' </summary>
    Public Overridable Sub cmdMatric_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMatric.Click
        Dim oCleDP As New SytaVan.CLE__CLDP
        Dim oFrm As FRMCSDCHI = Nothing

        Try
            ' Here InitEntity runs before Init, the reverse of the order in cmdDatiLead.
            oFrm = NTSNewFormModal("FRMCSDCHI")
            oFrm.InitEntity(oCleGchi)
            oFrm.Init(oMenu, oCleDP, DittaCorrente, Nothing)
            oFrm.ShowDialog()

            ' When the child returned a non-blank article, it and the returned serial are copied,
            ' and the NNCHIMAT fallback is skipped. If only a serial came back, the article is set
            ' blank and the code falls through.
            If Not (CLN__STD.NTSCStr(oCleGchi.strDchiCodartOut).Trim = "") Or Not (CLN__STD.NTSCStr(oCleGchi.strDchiMatricOut).Trim = "") Then
                edOp_codart.Text = oCleGchi.strDchiCodartOut
                If Not (Trim(edOp_codart.Text) = "") Then
                    edOp_matric1.Text = oCleGchi.strDchiMatricOut
                    GoTo salta
                End If
            End If

            ' A serial already in the field is kept only while NNCHIMAT has rows.
            If Not (edOp_matric1.Text = "") Then
                If dsGchi.Tables("NNCHIMAT").Rows.Count = 0 Then
                    edOp_matric1.Text = ""
                End If
            End If
            ' An empty serial is taken from the first NNCHIMAT row sorted by cm_matric and then
            ' cm_codart. For rows (B, A1) and (A, X2), the serial becomes "A".
            If edOp_matric1.Text = "" Then
                If dsGchi.Tables("NNCHIMAT").Rows.Count > 0 Then
                    edOp_matric1.Text = CLN__STD.NTSCStr(dsGchi.Tables("NNCHIMAT").Select("", "cm_matric, cm_codart")(0).Item("cm_matric"))
                End If
            End If

            ' An empty article is filled from the returned code only if oMenu.ValCodiceDb accepts
            ' it against ARTICO. Without a returned code, it comes from the first sorted NNCHIMAT
            ' row, as in the step above.
            If Trim(edOp_codart.Text) = "" Then
                If Not Trim(oCleGchi.strDchiCodartOut) = "" Then
                    If oMenu.ValCodiceDb(oCleGchi.strDchiCodartOut, DittaCorrente, "ARTICO", "S", "", Nothing, "", "", "") Then
                        edOp_codart.Text = oCleGchi.strDchiCodartOut
                    End If
                Else
                    If dsGchi.Tables("NNCHIMAT").Rows.Count > 0 Then
                        edOp_codart.Text = CLN__STD.NTSCStr(dsGchi.Tables("NNCHIMAT").Select("", "cm_matric, cm_codart")(0).Item("cm_codart"))
                    End If
                End If
            End If
' Both paths end here, so SettaCodart always runs before ArticoloInGaranzia once the fields are
' set.
salta:
            Call SettaCodart()
            Call ArticoloInGaranzia()


        Catch ex As Exception
            Dim msgErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not (oFrm Is Nothing) Then
                oFrm.Dispose()
            End If
            oFrm = Nothing
        End Try
    End Sub

End Class
