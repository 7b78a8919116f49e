' Handles the toolbar commands of the call form: linking an offer to the selected activity,
' creating an activity from a calendar dialog, printing, producing a PDF, printer setup, a saved
' preference, and loading or selecting spare parts. Each handler works through the shared entity
' oCleGchi, the data set dsGchi and the current row of grvVisAttprevc. Dialogs are created with
' NTSNewFormModal, then given Init and InitEntity(oCleGchi), then shown modally, and the handler
' checks their result flag before acting. The handler that created a dialog disposes it in
' Finally. The handlers that reach Stampa set bChiudiAfterStampa first: True after a report
' dialog, False for the direct print buttons.
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class FRMCSGCHI
  Inherits SytaVan.FRM__CHIL

#Region " Dichiarazione Controlli Video "

  'Testata

  'Panel Tipo operazione
#End Region

  ''' <summary>
  ''' Checks run in order: no action on a new call, a selected activity row must exist, GetOfferte
  ''' must yield TESTOFF rows, and the activity's ATTPREVC row must still be unlinked. After that
  ''' the user picks an offer in the zoom and confirms, and only then does UpdateOfferta run; every
  ''' early exit jumps to uscita.
  ''' </summary>
  Public Sub tlbRecordAggancia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordAggancia.ItemClick

    Dim dsOfferte As DataSet = Nothing
    Dim nApOpinc As Integer
    Dim oParAll As New CLE__PATB
    Dim drAttprevc() As DataRow
    Dim strNumOFF As String
    Dim strVersOFF As String
    Dim strAnnoOFF As String

    Try

      If oCleGchi.nStato = GchiStati.GchiNuovo Then
        Exit Sub
      End If

      If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing Then

        oApp.MsgBoxErr(oApp.Tr(Me, 129483653305030381, "Attenzione!" & vbCrLf & _
        "Non esiste un'attività da svolgere alla quale agganciare un'offerta." & vbCrLf & _
        "Operazione annullata."))

        GoTo uscita
      End If

      nApOpinc = CLN__STD.NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp"))

      ' dsOfferte starts as Nothing and the next line reads its TESTOFF table, so the data set the
      ' check sees comes from this call.
      oCleGchi.GetOfferte(dsOfferte)

      If dsOfferte.Tables("TESTOFF").Rows.Count = 0 Then

        oApp.MsgBoxErr(oApp.Tr(Me, 129483656874185269, "Attenzione!" & vbCrLf & _
        "Non esistono offerte da agganciare a Chiamata/Attività da svolgere correnti." & vbCrLf & _
        "Operazione annullata."))

        GoTo uscita
      End If

      ' The filter is built by concatenating the integer key, e.g. "ap_codattp = 15"; if no row
      ' matches, the handler leaves without a message.
      drAttprevc = dsGchi.Tables("ATTPREVC").Select("ap_codattp = " & nApOpinc)

      If drAttprevc.Length > 0 Then
        ' Any ap_conferm value other than "N", including blank, counts as an offer already linked
        ' and blocks the link.
        If CLN__STD.NTSCStr(drAttprevc(0)("ap_conferm")) <> "N" Then

          oApp.MsgBoxErr(oApp.Tr(Me, 129483661474075357, "Attenzione!" & vbCrLf & _
          "All'attività da svolgere corrente è già stata agganciata un'offerta." & vbCrLf & _
          "Operazione annullata."))

          GoTo uscita
        End If
      Else
        GoTo uscita
      End If

      ' The zoom gets both the query text and lContoCF from edOp_codlead, so the offers listed
      ' depend on the lead code shown in the header.
      oParAll.strDescr = oCleGchi.GetQueryOfferteDaAgganciare(CLN__STD.NTSCInt(edOp_codlead.Text))
      oParAll.lContoCF = CLN__STD.NTSCInt(edOp_codlead.Text)
      oParAll.bFlag1 = True

      'Apre la libreria passandogli la query da usare
      NTSZOOM.ZoomStrIn("ZOOMTESTOFF", DittaCorrente, oParAll)

      ' The zoom returns its choice in oParAll.oParam as a DataTable; Nothing or zero rows means
      ' nothing was picked, and only row 0 is ever used.
      If oParAll.oParam Is Nothing Then
        GoTo uscita
      End If

      If CType(oParAll.oParam, DataTable).Rows.Count = 0 Then
        GoTo uscita
      End If

      ' Offer number for the prompt is td_numord, plus "/" and td_serie when the series is
      ' non-blank after trimming: numord 120 with serie "A" gives "120/A", with a blank serie just
      ' "120".
      strNumOFF = CStrSQL(CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_numord"))) & _
        CLN__STD.NTSCStr(IIf(Trim(CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_serie"))) <> "", "/" & CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_serie")), ""))

      strVersOFF = CStrSQL(CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_vers")))

      strAnnoOFF = CStrSQL(CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_anno")))

      'Chiede se confermare l'aggancio all'offerta
      Dim n As DialogResult = oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129483677436652557, _
    "Confermare l'aggancio della Chiamata corrente" & vbCrLf & _
    "Attività da svolgere n. |" & CStrSQL(CLN__STD.NTSCStr(nApOpinc)) & "|" & vbCrLf & _
    "all'Offerta n. |" & strNumOFF & "| versione |" & strVersOFF & "| del |" & strAnnoOFF & "|?"))

      ' The prompt defaults to No, so only an explicit Yes reaches UpdateOfferta.
      If n = Windows.Forms.DialogResult.No Then
        GoTo uscita
      End If


      ' The link uses the typed values from row 0 (year, series, number, version) rather than the
      ' display strings built for the prompt.
      oCleGchi.UpdateOfferta(nApOpinc, CLN__STD.NTSCInt(CType(oParAll.oParam, DataTable).Rows(0).Item("td_anno")), CLN__STD.NTSCStr(CType(oParAll.oParam, DataTable).Rows(0).Item("td_serie")), _
      CLN__STD.NTSCInt(CType(oParAll.oParam, DataTable).Rows(0).Item("td_numord")), CLN__STD.NTSCInt(CType(oParAll.oParam, DataTable).Rows(0).Item("td_vers")))

      oApp.MsgBoxErr(oApp.Tr(Me, 129483669707357405, "Aggancio Chiamata/Attività da svolgere correnti ad Offerta completata."))

uscita:
      Exit Sub

    Catch ex As Exception
      ' Errors such as a missing table or column end up here; any error raised before
      ' UpdateOfferta leaves no link written.
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' Opens FRMCSASAT so a new activity can be created. On tab 1 the activity being edited must
  ''' first save through AttivitdSalva.
  ''' </summary>
  Public Sub tlbCreaAttivitaDaCalendario_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCreaAttivitaDaCalendario.ItemClick

    Dim frmAsat As FRMCSASAT = Nothing
    Dim oPar As New CLE__CLDP

    Try

      If oCleGchi.nStato = GchiStati.GchiNuovo Then
        Exit Sub
      End If

      If tsGchi.SelectedTabPageIndex = 1 AndAlso AttivitdSalva() = False Then
        Exit Sub
      End If

      ' The TAB key and ValidaLastControl commit the focused editor's value before the text fields
      ' below are read.
      NTSSendKeys.SendWait(0, "{TAB}")

      Me.ValidaLastControl()

      If tsGchi.SelectedTabPageIndex = 0 Then
        If CheckTesta() = False Then
          GoTo uscita
        End If
      End If

      ' Defaults are no source activity and the call date as start. On tab 1 the activity editor's
      ' values replace them; otherwise the grid row's ap_opinc is used when a row is selected.
      oCleGchi.lAsatOpinc = 0
      oCleGchi.strAsatDatini = edOp_datchia.Text

      If tsGchi.SelectedTabPageIndex = 1 Then

        oCleGchi.lAsatOpinc = CLN__STD.NTSCInt(edAp_opinc.Text)
        oCleGchi.strAsatDatini = edAp_dataprev.Text

      Else

        If Not grvVisAttprevc.NTSGetCurrentDataRow Is Nothing Then

          oCleGchi.lAsatOpinc = CLN__STD.NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow("ap_opinc"))

        End If

      End If

      ' CDate on an empty or unreadable date throws, so the dialog never opens and GestError
      ' reports it.
      oCleGchi.nAsatAnno = CDate(oCleGchi.strAsatDatini).Year

      frmAsat = CType(NTSNewFormModal("FRMCSASAT"), FRMCSASAT)
      frmAsat.Init( _
        oMenu, _
        oPar, DittaCorrente, Nothing)

      ' The dialog shares oCleGchi and reports a cancel through bAsatAnnullato;
      ' CreaAttivitaDaSvolgere runs only when it was not cancelled.
      frmAsat.InitEntity(oCleGchi)

      frmAsat.ShowDialog()
      If oCleGchi.bAsatAnnullato Then GoTo uscita

      CreaAttivitaDaSvolgere()

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' Runs on every exit path, GoTo and exceptions included, so the modal form is always
      ' released.
      If Not frmAsat Is Nothing Then
        frmAsat.Dispose()
      End If
      frmAsat = Nothing
    End Try
  End Sub


  ''' <summary>
  ''' Lets the user choose a report in FRMCSTSTA and prints it with 0 as Stampa's first argument;
  ''' tlbStampa below differs only by passing 1.
  ''' </summary>
  Public Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick

    Dim frmTsta As FRMCSTSTA = Nothing
    Dim oPar As New CLE__CLDP

    Try

      frmTsta = CType(NTSNewFormModal("FRMCSTSTA"), FRMCSTSTA)
      frmTsta.Init( _
      oMenu, _
      oPar, DittaCorrente, Nothing)

      frmTsta.InitEntity(oCleGchi)

      frmTsta.ShowDialog()

      If frmTsta.bOk = False Then GoTo uscita

      ' Set only after the dialog was confirmed; the direct print handlers further down set it
      ' False instead.
      bChiudiAfterStampa = True
      Stampa(0, frmTsta.nTstaReport)

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      If Not frmTsta Is Nothing Then
        frmTsta.Dispose()
      End If
      frmTsta = Nothing
    End Try
  End Sub

  Public Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick

    Dim frmTsta As FRMCSTSTA = Nothing
    Dim oPar As New CLE__CLDP

    Try


      frmTsta = CType(NTSNewFormModal("FRMCSTSTA"), FRMCSTSTA)
      frmTsta.Init( _
      oMenu, _
      oPar, DittaCorrente, Nothing)

      frmTsta.InitEntity(oCleGchi)

      frmTsta.ShowDialog()

      If frmTsta.bOk = False Then GoTo uscita

      bChiudiAfterStampa = True
      Stampa(1, frmTsta.nTstaReport)

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      If Not frmTsta Is Nothing Then
        frmTsta.Dispose()
      End If
      frmTsta = Nothing
    End Try

  End Sub

  ''' <summary>
  ''' Builds a PDF of the chosen report. The grid row is validated, the call is saved, the report
  ''' query and selection formula are built, and all of it goes to FRMPDGENP, which may ask for a
  ''' printed copy afterwards.
  ''' </summary>
  Public Sub tlbStampaPdf_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaPdf.ItemClick

    Dim frmTsta As FRMCSTSTA = Nothing
    Dim oPar As CLE__CLDP = Nothing
    Dim strQuery As String = ""
    Dim rifParam As String = ""
    Dim drAttconsc() As DataRow
    Dim oPdfPar As New CLE__CLDP
    Dim strRepo As String = ""
    Dim niCodattc As Integer = 0
    Dim dt As New DataTable

    Try


      ' Switching to tab 0 first makes the grid of activities the source of the current row read
      ' below.
      tsGchi.SelectedTabPageIndex = 0

      frmTsta = CType(NTSNewFormModal("FRMCSTSTA"), FRMCSTSTA)
      frmTsta.Init( _
      oMenu, _
      oPar, DittaCorrente, Nothing)

      frmTsta.InitEntity(oCleGchi)

      frmTsta.ShowDialog()

      If frmTsta.bOk = False Then GoTo uscita

      ' Reports 1 and 2 only need a selected activity; every other report number needs the
      ' selected activity to have ap_flevas "S".
      Select Case frmTsta.nTstaReport
        Case 1, 2 'Offerta e Ordine, Conferma Ordine
          If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing Then

            oApp.MsgBoxErr(oApp.Tr(Me, 130111192160429081, "Attenzione!" & vbCrLf & _
            "La chiamata corrente |" & _
            CLN__STD.CStrSQL(CLN__STD.NTSCStr(oCleGchi.lCodchia)) & _
             "| - |" & edOp_oggetto.Text & "|" & vbCrLf & _
            "non possiede un'Attività da svolgere valida" & vbCrLf & _
            "dalla quale stampare il rapporto di intervento." & vbCrLf & _
            "Operazione annullata."))

            GoTo uscita

          End If
        Case Else
          ' OrElse keeps the column from being read when no row is selected.
          If grvVisAttprevc.NTSGetCurrentDataRow Is Nothing OrElse CLN__STD.NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_flevas")) <> "S" Then

            oApp.MsgBoxErr(oApp.Tr(Me, 130111192623405843, "Attenzione!" & vbCrLf & _
            "La chiamata corrente |" & _
            CLN__STD.CStrSQL(CLN__STD.NTSCStr(oCleGchi.lCodchia)) & _
             "| - |" & edOp_oggetto.Text & "|" & vbCrLf & _
            "non possiede un'Attività eseguita valida" & vbCrLf & _
            "dalla quale stampare il consuntivo attività." & vbCrLf & _
            "Operazione annullata."))

            GoTo uscita

          End If

      End Select

      'Provvedo a salvare l'offerta corrente (durante il corso delle selezioni dalla zoom l'offerta e/o aggancio sono stati salvati)
      If Salva(False) = False Then GoTo uscita

      ' Set only once Salva(False) has succeeded, so a failed save neither prints nor changes this
      ' flag.
      bChiudiAfterStampa = True

      niCodattc = 0
      ' Report 3 needs the ATTCONSC row of the current activity; if none matches, drAttconsc(0) throws
      ' and GestError handles it, so nothing is printed.
      Select Case frmTsta.nTstaReport
        Case 3
          drAttconsc = dsGchi.Tables("ATTCONSC").Select("ac_codattp = " & CLN__STD.NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp")))
          niCodattc = CLN__STD.NTSCInt(drAttconsc(0).Item("ac_codattc"))
      End Select

      ' niCodattc stays 0 for every report except 3. The grid row is always present here because
      ' both validation branches required it.
      strRepo = oCleGchi.GetQueryStampaPDF(frmTsta.nTstaReport, _
          CLN__STD.NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp")), niCodattc)


      ' The selection formula always filters by company and call. With call 42 and report 1 on
      ' activity 7 it ends in "{NNCHIAM.op_codchia} = 42 AND {ATTPREVC.ap_codattp} = 7", while
      ' report 2 adds nothing and so covers the whole call.
      rifParam = "{NNCHIAM.codditt} = " & CLN__STD.CStrSQL(DittaCorrente) & " AND {NNCHIAM.op_codchia} = " & CType(oCleGchi.lCodchia, String)

      'Definisco la stringa di RifParam x la query (se lo devo stampare)
      Select Case frmTsta.nTstaReport
        Case 1 'Offerta e Ordine
          rifParam &= " AND {ATTPREVC.ap_codattp} = " & CLN__STD.NTSCInt(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp"))
        Case 3
          drAttconsc = dsGchi.Tables("ATTCONSC").Select("ac_codattp = " & CLN__STD.NTSCStr(grvVisAttprevc.NTSGetCurrentDataRow("ap_codattp")))
          rifParam &= " AND {ATTCONSC.ac_codattc} = " & CLN__STD.NTSCStr(drAttconsc(0).Item("ac_codattc"))
      End Select

      ' strQuery is the same text as rifParam, and both are handed to the child program.
      strQuery = rifParam

      'Chiamo direttamente il driver del programma da cui sono partito
      oPar = New CLE__CLDP
      ' strPar4 and strPar5 both carry the report query, dPar1 the report number, and ctlPar2 an
      ' empty table. bPar4 starts False and is read after RunChild returns: if the child sets it
      ' True, the same report is also printed with first argument 1.
      oPar.Ditta = DittaCorrente
      oPar.strPar1 = "BSCSGCHI"
      oPar.strPar2 = rifParam
      oPar.strPar3 = strQuery
      oPar.strPar4 = strRepo
      oPar.strPar5 = strRepo
      oPar.strParam = "Stampa offerte"
      oPar.ctlPar1 = Me
      oPar.ctlPar2 = dt
      oPar.bPar5 = False
      oPar.bPar4 = False
      oPar.dPar1 = frmTsta.nTstaReport

      oMenu.RunChild("SytaVan", "FRMPDGENP", "", DittaCorrente, "", "BNPDGENP", oPar, "", True, True)

      If oPar.bPar4 = True Then
        Stampa(1, frmTsta.nTstaReport)
      End If

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      If Not frmTsta Is Nothing Then
        frmTsta.Dispose()
      End If
      frmTsta = Nothing
    End Try
  End Sub


  ''' <summary>
  ''' Printer setup is delegated entirely to oMenu.ReportImposta for this form.
  ''' </summary>
  Public Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick

    Try

      oMenu.ReportImposta(Me)

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' These six handlers skip the report dialog and fix the report number: 1 for Int, 2 for
  ''' IntTutti, 3 for Con. The Stampante variants pass 1 as the first argument and the Video
  ''' variants pass 0.
  ''' </summary>
  Public Sub tlbStampaIntStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaIntStampante.ItemClick
    bChiudiAfterStampa = False
    Stampa(1, 1)
  End Sub

  Public Sub tlbStampaIntVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaIntVideo.ItemClick
    bChiudiAfterStampa = False
    Stampa(0, 1)
  End Sub

  Public Sub tlbStampaIntStampanteTutti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaIntStampanteTutti.ItemClick
    bChiudiAfterStampa = False
    Stampa(1, 2)
  End Sub

  Public Sub tlbStampaIntVideoTutti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaIntVideoTutti.ItemClick
    bChiudiAfterStampa = False
    Stampa(0, 2)
  End Sub

  Public Sub tlbStampaConStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaConStampante.ItemClick
    bChiudiAfterStampa = False
    Stampa(1, 3)
  End Sub

  Public Sub tlbStampaConVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaConVideo.ItemClick
    bChiudiAfterStampa = False
    Stampa(0, 3)
  End Sub

  ''' <summary>
  ''' The stored value is the inverse of the checkbox: checked saves "0" and clears
  ''' bIgnoraRecentResp, unchecked saves "-1" and sets it.
  ''' </summary>
  Public Sub tlbPropRespRepTec_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPropRespRepTec.CheckedChanged
    Try

      If tlbPropRespRepTec.Checked = True Then
        oMenu.SaveSettingBus("BSCSGCHI", "RECENT", ".", "IgnoraRecentResp", "0", " ", "NS.", "...", "...")
        oCleGchi.bIgnoraRecentResp = False
      Else
        oMenu.SaveSettingBus("BSCSGCHI", "RECENT", ".", "IgnoraRecentResp", "-1", " ", "NS.", "...", "...")
        oCleGchi.bIgnoraRecentResp = True
      End If

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' FRMCSHLRI receives the entity, the article code and the numeric edAp_codtaco. On confirmation,
  ''' each NNMODRICH row flagged 'S', taken in nnm_codart order, becomes a new RICAMBI row in
  ''' oCleGchi.dsShared and is saved on its own.
  ''' </summary>
  Public Sub tlbCaricaRicDaModello_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCaricaRicDaModello.ItemClick


    Dim frmHlri As FRMCSHLRI = Nothing
    Dim drHlri As DataRow()
    Dim drHlriIns As DataRow
    Dim drRic As DataRow
    Dim lRow As Integer

    Try

      frmHlri = CType(NTSNewFormModal("FRMCSHLRI"), FRMCSHLRI)
      frmHlri.Init( _
      oMenu, _
      Nothing, DittaCorrente, Nothing)

      'codice ART
      frmHlri.oCleGchi = Me.oCleGchi
      frmHlri.strCodart = Me.edOp_codart.Text
      frmHlri.lCodtaco = CLN__STD.NTSCInt(Me.edAp_codtaco.Text)

      frmHlri.ShowDialog()

      If frmHlri.bOk = False Then GoTo uscita

      Me.Cursor = Cursors.WaitCursor

      'select prende tutti i record selezionati
      drHlri = frmHlri.dsHlri.Tables("NNMODRICH").Select("xx_seleziona = 'S'", "nnm_codart")

      'ciclo for x inserire  cercare gli articoli nel dsshared.ricambi 
      For lRow = 0 To drHlri.Length - 1

        'inserisco reecord in modo fisico 
        drHlriIns = drHlri(lRow)
        ' The row is added empty first and then fetched back as the last row, which relies on
        ' Rows.Add appending at the end.
        oCleGchi.dsShared.Tables("RICAMBI").Rows.Add(oCleGchi.dsShared.Tables("RICAMBI").NewRow)
        With drHlriIns
          drRic = oCleGchi.dsShared.Tables("RICAMBI").Rows(oCleGchi.dsShared.Tables("RICAMBI").Rows.Count - 1)
          ' The first assignment is overwritten at once, so only DittaCorrente remains.
          drRic("codditt") = "."
          drRic("codditt") = DittaCorrente
          drRic("ri_codart") = drHlri(lRow)("nnm_codart").ToString
          ' Description fields are copied only when non-blank after trimming; otherwise the new
          ' row keeps whatever value it was created with.
          If CLN__STD.NTSCStr(drHlri(lRow)("nnm_descr")).Trim <> "" Then
            drRic("ri_descr") = CLN__STD.NTSCStr(drHlri(lRow)("nnm_descr"))
          End If
          If CLN__STD.NTSCStr(drHlri(lRow)("nnm_desint")).Trim <> "" Then
            drRic("ri_desint") = CLN__STD.NTSCStr(drHlri(lRow)("nnm_desint"))
          End If
          ' With ckNoQta checked, ri_quant is left as created instead of taking the model
          ' quantity.
          If Not frmHlri.ckNoQta.Checked Then
            drRic("ri_quant") = CLN__STD.NTSCDec(drHlri(lRow)("nnm_quant"))
          End If
        End With

        ' A failed save deletes the row just added, which for a newly added row removes it from
        ' the table, and the loop then goes on to the next model row.
        If oCleGchi.RicambiSalva(False) = False Then
          oCleGchi.dsShared.Tables("RICAMBI").Rows(oCleGchi.dsShared.Tables("RICAMBI").Rows.Count - 1).Delete()
        End If

        drRic = Nothing

      Next

uscita:
      Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      If Not frmHlri Is Nothing Then
        frmHlri.Dispose()
      End If
      frmHlri = Nothing
      ' Restoring the cursor here also covers the early exit when the dialog is not confirmed.
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Marks every row of dsGchi's RICAMBI as selected; on an empty table the loop does nothing.
  ''' </summary>
  Public Sub tlbRicSelAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRicSelAll.ItemClick
    Try
      Dim nX As Integer
      For nX = 0 To dsGchi.Tables("RICAMBI").Rows.Count - 1
        dsGchi.Tables("RICAMBI").Rows(nX)("xx_seleziona") = "S"
      Next
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Clears the selection flag on every row, the mirror of the select-all handler above.
  ''' </summary>
  Public Sub tlbRicDeselAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRicDeselAll.ItemClick
    Try
      Dim nX As Integer
      For nX = 0 To dsGchi.Tables("RICAMBI").Rows.Count - 1
        dsGchi.Tables("RICAMBI").Rows(nX)("xx_seleziona") = "N"
      Next
      ' AcceptChanges marks every row of RICAMBI as unchanged, including edits made before this
      ' click, so row states no longer show them as pending; select-all leaves its changes
      ' pending.
      dsGchi.Tables("RICAMBI").AcceptChanges()
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

End Class
