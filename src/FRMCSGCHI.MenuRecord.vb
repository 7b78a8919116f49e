' Toolbar click handlers for the FRMCSGCHI form that either open related programs from the current
' record or fill the record's fields from lookups. Most handlers read state from oCleGchi, the
' dsGchi dataset or a focused grid row. They then either query through a zoom or an oCleGchi
' helper and pass a key string or a CLE__CLDP parameter object to oMenu.RunChild, or write the
' results back into the form's edit controls. Each handler uses Exit Try for early returns, and
' any exception goes to GestError, so a failure shows an error instead of propagating out of the
' click.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__PATB
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE__DCST
Imports SytaVan.CLE__BSOF
Imports SytaVan.CLE__CLDP
Imports SytaVan.NTSCalendar
Imports SytaVan.NTSZOOM
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid


Partial Public Class FRMCSGCHI
  Inherits SytaVan.FRM__CHIL

  'creo oggetto

  'Creo un dataset da passare agli oggetti che dovranno eseguire le query...

#Region " Codice Aggiunto Manualmente "

  ''' <summary>
  ''' Finds the first document whose tm_codchia equals the current record's lCodchia through the
  ''' ZOOMTESTMAG zoom, then opens BSVEBOLL on that document with an APRI key. It does nothing while
  ''' the record is in the GchiNuovo state.
  ''' </summary>
  Public Overridable Sub tlbElenco_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbElenco.ItemClick
    Dim nAnno As Integer
    Dim nNumdoc As Integer
    Dim strChiave As String
    Dim strSerie As String
    Dim strTiporeg As String
    Dim strSql As String
    Dim oParam As New CLE__PATB

    Try
      If oCleGchi.nStato = GchiStati.GchiNuovo Then
        Exit Try
      End If

      ' The filter is built by concatenating the numeric lCodchia directly, and it travels to the
      ' zoom in strDescr.
      strSql = " tm_codchia = " & oCleGchi.lCodchia
      oParam.strDescr = strSql
      oParam.nTipologia = 0    'ritorno integer di solo codice...
      oParam.bFlag1 = True
      ZoomStrIn("ZOOMTESTMAG", DittaCorrente, oParam)
      ' The zoom returns its rows in oParam.oParam; if that is Nothing or empty, the handler ends
      ' without opening anything.
      If oParam.oParam Is Nothing Then
        Exit Try
      End If
      If oParam.oParam.Rows.Count = 0 Then
        Exit Try
      End If
      strTiporeg = NTSCStr(oParam.oParam.Rows(0).Item("tm_tipork"))
      nAnno = NTSCInt(oParam.oParam.Rows(0).Item("tm_anno"))
      strSerie = NTSCStr(oParam.oParam.Rows(0).Item("tm_serie"))
      nNumdoc = NTSCInt(oParam.oParam.Rows(0).Item("tm_numdoc"))
      ' A zero document number, including an unconvertible value that NTSCInt turns into 0, leaves
      ' the handler without opening the child program.
      If nNumdoc = 0 Then
        Exit Try
      End If
      ' The year is padded to 4 digits and the number to 9 by prefixing zeros and keeping the
      ' rightmost characters. For example, tipork "X", anno 7, serie "A" and numdoc 123 give
      ' "APRI;X;0007;A;000000123;". Longer values lose their leftmost digits.
      strChiave = "APRI;" & strTiporeg & ";" & Strings.Right("".PadLeft(4, "0"c) & NTSCStr(nAnno), 4) & ";" & strSerie & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(nNumdoc), 9) & ";"
      Me.oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129483085426201682, "Gestione Documenti"), DittaCorrente, String.Empty, String.Empty, Nothing, strChiave, True, True)
    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, String.Empty, oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' Works like tlbElenco but on the td_ order table through ZOOMTESTORD, using td_numord as the
  ''' number and opening BSORGSOR.
  ''' </summary>
  Public Overridable Sub tlbElencoImpegni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbElencoImpegni.ItemClick
    Dim nAnno As Integer
    Dim nNumord As Integer
    Dim strChiave As String
    Dim strSerie As String
    Dim strTiporeg As String
    Dim strSql As String
    Dim oParam As New CLE__PATB

    Try
      If oCleGchi.nStato = GchiStati.GchiNuovo Then
        Exit Try
      End If

      strSql = " td_codchia = " & oCleGchi.lCodchia
      oParam.strDescr = strSql
      oParam.nTipologia = 0    'ritorno integer di solo codice...
      oParam.bFlag1 = True
      ZoomStrIn("ZOOMTESTORD", DittaCorrente, oParam)
      If oParam.oParam Is Nothing Then
        Exit Try
      End If
      If oParam.oParam.Rows.Count = 0 Then
        Exit Try
      End If
      strTiporeg = NTSCStr(oParam.oParam.Rows(0).Item("td_tipork"))
      nAnno = NTSCInt(oParam.oParam.Rows(0).Item("td_anno"))
      strSerie = NTSCStr(oParam.oParam.Rows(0).Item("td_serie"))
      nNumord = NTSCInt(oParam.oParam.Rows(0).Item("td_numord"))
      If nNumord = 0 Then
        Exit Try
      End If
      ' This key has the same layout as the document key above: 4-digit year and 9-digit order
      ' number, zero-padded and cut from the right.
      strChiave = "APRI;" & strTiporeg & ";" & Strings.Right("".PadLeft(4, "0"c) & NTSCStr(nAnno), 4) & ";" & strSerie & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(nNumord), 9) & ";"
      Me.oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129483058429730850, "Gestione Ordini"), DittaCorrente, String.Empty, String.Empty, Nothing, strChiave, True, True)
    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, String.Empty, oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' Resolves the account from the lead code and the tb_escomp value from TABANAZ, loads them into
  ''' a CLE__DCST object and opens FRMCGDCST with it.
  ''' </summary>
  Public Overridable Sub tlbDcst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDcst.ItemClick
    Dim nConto As Integer
    Dim nEscomp As Integer
    Dim oPar As New CLE__CLDP
    Dim oClcastumov As New CLE__DCST
    Dim oDS As DataSet = Nothing

    Try
      '---- Query Lead->Conto
      oCleGchi.GetConto(edOp_codlead.Text, oDS)
      ' oDS is expected to be filled by GetConto with a LEADS table; when that table has no rows,
      ' nConto stays 0 and is still passed on.
      If oDS.Tables("LEADS").Rows.Count > 0 Then
        nConto = NTSCInt(oDS.Tables("LEADS").Rows(0).Item("an_conto"))
      End If
      '---- recuper assieme dati per scadenza manuale
      oCleGchi.GetTabanaz(oDS)
      ' GetTabanaz adds TABANAZ to the same dataset; with no row, nEscomp stays 0.
      If oDS.Tables("TABANAZ").Rows.Count > 0 Then
        nEscomp = NTSCInt(oDS.Tables("TABANAZ").Rows(0).Item("tb_escomp"))
      End If
      '-------------------------------
      With oClcastumov
        .lConto = nConto
        .nEscomp = nEscomp
        ' The date is today's date as a short date string, so its format follows the current
        ' culture.
        .strData = Date.Now.ToShortDateString

        'l'impostazione sotto forza il programma a tornare TRUE dopo il nostro controllo. In questo modo, se l'operazione è riuscita, la conferma ("Vuoi proseguire s/n") non viene proposta.
        .bVisForm = True
        'lanciando il conto da una distinta non ha senso chiedere conferma del conto...
        .bControllaFido = True
        .bControllaInsoluti = True
        .bStatPagamenti = False
      End With
      '-----------------------------------------------
      oPar.ctlPar1 = oClcastumov
      oPar.Ditta = DittaCorrente
      oPar.strNomProg = "BNCSGCHI"
      ' The CLE__DCST object reaches the child program only through oPar.ctlPar1, with BNCSGCHI
      ' recorded as the calling program name.
      Me.oMenu.RunChild("SytaVan", "FRMCGDCST", "", DittaCorrente, "", "BNCGDCST", oPar, "", True, True)
      '-------------------------------------
    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Saves the record, checks that the activity allows an email, and then opens a mailto link
  ''' addressed to the lead with the activity code in the subject.
  ''' </summary>
  Public Overridable Sub tlbRecordNuovaEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordNuovaEmail.ItemClick
    Dim oDtb As New DataTable
    Dim strMail As String = ""

    Try

      edAp_oggetto.Focus()

      ' The save runs before any check, so the record is saved even when the checks below cancel
      ' the email.
      tlbRecordSalva_ItemClick(Me, Nothing)


      '*******************************

      If Not ckAp_flevas.Checked Then

        'controllo tipo attività previsionale	
        If NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0).Item("xx_prevcons")) <> "S" Then

          ' These checks apply only when ckAp_flevas is unchecked, and the dsGchi ATTIVIT table
          ' must have a first row for them to run.
          oApp.MsgBoxErr(oApp.Tr(Me, 129484562083511045, "Attenzione!" & ControlChars.CrLf & _
                                                         "L'attività da svolgere corrente NON è di tipo 'Previsionale'." & _
                                                         ControlChars.CrLf & "Operazione annullata."))
          Exit Try

        End If

        '---- Apro il tabtaco e caricare il dataRow -------
        oMenu.ValCodiceDb(edAp_codtaco.Text, DittaCorrente, "TABTACO", "N", "", oDtb, "", "", "")
        'controllo tipo attività Invio Email
        If oDtb.Rows.Count > 0 Then
          ' The tb_tipolc check applies only when TABTACO returns a row, so an activity code that
          ' is not found passes this check.
          If NTSCStr(oDtb.Rows(0).Item("tb_tipolc")) <> "E" Then
            'Messaggio di errore e esco
            oApp.MsgBoxErr(oApp.Tr(Me, 129484562112853521, "Attenzione!" & ControlChars.CrLf & _
                                                           "L'attività da svolgere corrente NON è di tipo 'Invio e-mail'." & _
                                                           ControlChars.CrLf & "Operazione annullata."))
            Exit Try
          End If
        End If
        '----------------------------------------------------------------------

      End If


      'metto un valore di default come indirizzo fittizio nell'apertura di una nuova email
      strMail = "indicare_nome@dominio..."

      '---- carica mail del Lead --------
      If oMenu.ValCodiceDb(edOp_codlead.Text, DittaCorrente, "LEADS", "N", "", oDtb, "", "", "") Then

        ' oDtb is reused for the LEADS lookup, and only a non-blank le_email replaces the
        ' placeholder address.
        If NTSCStr(oDtb.Rows(0).Item("le_email")).Trim <> "" Then
          strMail = NTSCStr(oDtb.Rows(0).Item("le_email"))
        End If

      End If
      'precompila i dati (indirizzo mail, oggetto della mail) e apre il client di posta.
      If IsBis() Then
        ' The subject embeds ap_codattp padded to 8 digits. For example, 45 gives "[Act:00000045]
        ' - Oggetto....". IsBis() decides whether the link goes through IS_ExecOnSbc or
        ' NTSProcessStart.
        IS_ExecOnSbc("", "mailto:" & strMail & "?subject=[Act:" & NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codattp")).PadLeft(8, "0"c) & "] - Oggetto....")
      Else
        NTSProcessStart("mailto:" & strMail & "?subject=[Act:" & NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0).Item("ap_codattp")).PadLeft(8, "0"c) & "] - Oggetto....", "")
      End If


    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, String.Empty, oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      ' The table is cleared and disposed on every exit path, including an early Exit Try and an
      ' exception.
      oDtb.Clear()
      oDtb.Dispose()
    End Try
  End Sub

  ''' <summary>
  ''' Edits the ri_note text of the focused RICAMBI grid row in a modal FRMDBMSGB dialog. It runs
  ''' only when the Note page is selected and the grid has a focused row and data.
  ''' </summary>
  Public Overridable Sub tlbRecordNote_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordNote.ItemClick

    Dim frmD As FRMDBMSGB = Nothing
    Dim oPar As New CLE__CLDP()
    Try
      'controlli
      If tsGchi.SelectedTabPageIndex <> GchiPagine.Note Then
        Exit Try
      End If
      If grvNnricambi.NTSGetCurrentDataRow() Is Nothing Then
        Exit Try
      End If
      If dsGchi.Tables("RICAMBI").Rows.Count <= 0 Then
        Exit Try
      End If
      '' Finestra
      frmD = NTSNewFormModal("FRMDBMSGB")
      frmD.Init(oMenu, oPar, DittaCorrente, Nothing)
      ' The note row is the grid's focused row, which is the same row written back below.
      Dim dtrRic As DataRow = grvNnricambi.NTSGetCurrentDataRow()
      ' The row handle is captured before the dialog opens, so the write-back targets the row that
      ' was focused when editing started.
      Dim nRowHandle As Integer = grvNnricambi.FocusedRowHandle
      frmD.edMess.Text = NTSCStr(dtrRic.Item("ri_note"))
      frmD.Text = "Note riga ricambi"
      frmD.ShowDialog()
      If frmD.bOk Then
        ' The new text is written both to the DataRow and through SetRowCellValue, and only when
        ' the dialog returns bOk.
        dtrRic.Item("ri_note") = frmD.edMess.Text
        grvNnricambi.SetRowCellValue(nRowHandle, ri_note.Name, frmD.edMess.Text)
      End If
    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' The dialog is disposed whether or not it was confirmed or an error occurred.
      If frmD IsNot Nothing Then frmD.Dispose()
    End Try
  End Sub

  ''' <summary>
  ''' Opens the ZOOMCALENDARIO zoom for whichever operator field has focus. It sets nTestata to 1
  ''' for edOp_opinc and 2 for edAp_opinc; the second check wins if both report focus, and the
  ''' handler does nothing if neither does.
  ''' </summary>
  Public Overridable Sub tlbRecordZoomOperatore_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordZoomOperatore.ItemClick
    Dim oParsG As New CLE__PATB()
    Dim nTestata As Integer = 0
    Try
      If edOp_opinc.Focused Or edOp_opinc.ContainsFocus Then nTestata = 1
      If edAp_opinc.Focused Or edAp_opinc.ContainsFocus Then nTestata = 2
      If nTestata = 0 Then Exit Try
      '----
      SetFastZoom(NTSCStr(IIf(nTestata = 1, edOp_opinc.Text, edAp_opinc.Text)), oParsG)
      ' NTSZOOM.strIn is seeded with the field's current text and read back after the zoom. The
      ' field is rewritten only when the returned value differs.
      NTSZOOM.strIn = NTSCStr(IIf(nTestata = 1, edOp_opinc.Text, edAp_opinc.Text))
      ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oParsG)
      'verifica valorizzazione del record oPars.Valore
      Select Case nTestata
        Case 1
          If NTSZOOM.strIn <> edOp_opinc.Text Then
            edOp_opinc.NTSTextDB = NTSZOOM.strIn
          End If
        Case 2
          If NTSZOOM.strIn <> edAp_opinc.Text Then
            edAp_opinc.NTSTextDB = NTSZOOM.strIn
          End If
          'copio dalla griglia data e ora prevista
          If oParsG.strTipo <> "" Then edAp_dataprev.NTSTextDB = oParsG.strTipo       'data appoggiata su oPars.Tipo
          If oParsG.strAlfpar <> "" Then edXx_oraprev.NTSTextDB = oParsG.strAlfpar    'ora prevista appoggiata su oPars.Alfacodice
      End Select

    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Finds a lead from an appliance serial number and fills the lead code, article code and serial
  ''' fields. It requires a non-new record and a lead field that is not blank but converts to 0.
  ''' </summary>
  Public Overridable Sub tlbRecordRicercaLeadApp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordRicercaLeadApp.ItemClick
    Dim strMatric As String = ""
    Dim strCodart As String = ""
    Dim nCoddest As Integer
    Dim strTconto As String = ""
    Dim nConto As Integer
    Dim oResult As DialogResult
    Dim oDs As DataSet = Nothing
    Dim nLead As Integer
    Dim strValore As String

    Try
      If oCleGchi.nStato = GchiStati.GchiNuovo Then
        Exit Try
      End If
      If Trim(edOp_codlead.Text) = "" Then
        Exit Try
      End If

      If NTSCInt(edOp_codlead.Text) <> 0 Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 130500782991379677, "Funzione utilizzabile solo con codice lead uguale a 0 e controllo con il focus diverso dal codice lead"))
        Exit Try
      Else
        ' Focus is moved off the lead field before it is overwritten below.
        If edOp_codlead.ContainsFocus Then
          edAc_note.Focus()
        End If
      End If

' This label is the retry point: every GoTo GetMatricola asks for the serial number again, and an
' empty answer ends the handler.
GetMatricola:
      strValore = oApp.InputBoxNew(oApp.Tr(Me, 129483627590304265, "Digitare il numero di matricola"), "")
      If strValore = "" Then Exit Try
      oCleGchi.GetMatricole(oDs, strValore)
      If oDs.Tables("NNMATRICS").Rows.Count = 0 Then
        oResult = oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129483637350004361, "Attenzione!" & vbCrLf & _
                                                                              "Non esistono apparecchi associati alla matricola indicata '|" & strValore & "|'" & vbCrLf & _
                                                                              "oppure non sono associati ad alcun Cliente." & vbCrLf & _
                                                                              "Ripetere l'inserimento della matricola?"))
        ' Only the Yes and No answers are handled, so No ends the handler and Yes asks again.
        If oResult = Windows.Forms.DialogResult.No Then
          Exit Try
        ElseIf oResult = Windows.Forms.DialogResult.Yes Then
          GoTo GetMatricola
        End If
      Else
        ' With several matches, a warning is shown and the first row is used anyway.
        If oDs.Tables("NNMATRICS").Rows.Count > 1 Then
          oApp.MsgBoxErr(oApp.Tr(Me, 129483637296288761, "Attenzione!" & vbCrLf & _
                                                         "Esistono più apparecchi associati al numero di matricola indicato." & vbCrLf & _
                                                         "Sarà proposto il primo."))
        End If
        'carico codice articolo
        strCodart = NTSCStr(oDs.Tables("NNMATRICS").Rows(0).Item("rl_codart"))
        'carico matricola
        strMatric = NTSCStr(oDs.Tables("NNMATRICS").Rows(0).Item("rl_matric"))
        'carico nconto
        nConto = NTSCInt(oDs.Tables("NNMATRICS").Rows(0).Item("rl_conto"))
        'carico coddest
        nCoddest = NTSCInt(oDs.Tables("NNMATRICS").Rows(0).Item("rl_coddest"))
        'carico tipo conto
        strTconto = NTSCStr(oDs.Tables("NNMATRICS").Rows(0).Item("an_tipo"))
      End If
      '---- recupera codice lead ---
      nLead = oCleGchi.CercaLead(strTconto, nConto, nCoddest)
      ' CercaLead returning 0 means no lead was found for the account and destination, and the
      ' user may retry with another serial number.
      If nLead = 0 Then
        oResult = oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129483643067547638, "Attenzione!" & vbCrLf & _
                                                                             "Non esiste un Lead associato al conto della matricola indicata '|" & strValore & "|'." & vbCrLf & _
                                                                             "Ripetere l'inserimento della matricola?"))
        If oResult = Windows.Forms.DialogResult.No Then
          Exit Try
        ElseIf oResult = Windows.Forms.DialogResult.Yes Then
          GoTo GetMatricola
        End If
      End If
      '---- Assegno Lead
      edOp_codlead.NTSTextDB = NTSCStr(nLead)
      '---- Assegno codice articolo
      edOp_codart.NTSTextDB = strCodart
      '---- Assegno matricola
      edOp_matric1.NTSTextDB = strMatric
    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub

  ''' <summary>
  ''' Starts OffertaDaChiamata for the focused activity in grvVisAttprevc, refusing activities whose
  ''' ap_flevas is "S". With no focused row, it does nothing.
  ''' </summary>
  Public Overridable Sub tlbRecordOffertaDaChiamata_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordOffertaDaChiamata.ItemClick

    Dim oRec As DataRow = Nothing
    Dim nAttprevc As Integer = 0

    Try
      oRec = grvVisAttprevc.NTSGetCurrentDataRow()
      If oRec IsNot Nothing Then

        nAttprevc = NTSCInt(oRec.Item("ap_codattp"))

        If NTSCStr(oRec.Item("ap_flevas")) = "S" Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 130746883053018855, "Non è possibile generare un'offerta in quanto l'attività numero |" & nAttprevc & "| risulta eseguita. "))
          Exit Try
        End If

        ' nAttprevc is the ap_codattp of the focused row.
        OffertaDaChiamata(nAttprevc)

      End If

    Catch excErr As Exception
      Dim strMsgErr As String = GestError(excErr, Me, String.Empty, oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' Opens the offer linked to the focused activity's ap_codattp, doing nothing when no row is
  ''' focused.
  ''' </summary>
  Public Overridable Sub tlbRecordApriOfferta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordApriOfferta.ItemClick
    Try

      If grvVisAttprevc.NTSGetCurrentDataRow() Is Nothing Then
        Exit Try
      End If
      ' The focused row is read again here, and NTSCInt converts its ap_codattp to the integer
      ' that ApriOfferta receives.
      ApriOfferta(NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow().Item("ap_codattp")))
    Catch ex As Exception
      Dim strMsgErr As String = GestError(ex, Me, String.Empty, oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

#End Region

End Class
