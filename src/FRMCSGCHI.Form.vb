' Implements a form that manages service calls, handling its startup, closing, toolbar commands
' and the events raised by the shared entity oCleGchi. On load, the form reads company modules and
' user settings into oCleGchi before any call is handled. On first activation, an optional call
' parameter string is read at fixed character positions to choose an action: open, create, or
' create an activity. Toolbar handlers set the entity's edit mode before calling Apri, Nuovo,
' Salva or DeleteChiamata, then reset the form with SetStato0. Entity events can open modal child
' forms that share the same oCleGchi instance.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP
#End Region

Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL

#Region " Dichiarazioni"

#End Region

#Region " Gestione Eventi provenienti dalle Entities "

    ''' <summary>
    ''' Handles the requests the entity raises. TipoEvento may hold several requests separated by
    ''' "|", and each one is routed by its first 10 characters. For example, "CAMBIOLEA:|CHECKCHIAM"
    ''' runs CheckOfferteAperte and then CheckEsistenzaChiamataAperta.
    ''' </summary>
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)

        Dim i As Integer = 0
        Dim nNumOp As Integer = 0

        Dim csV As CLE__CLDP = Nothing
        Dim dsV As DataSet = Nothing
        Dim csP As New CLE__CLDP

        Dim frmNOFF As FRMCSNUOF = Nothing
        Dim frmNOSE As FRMCSNUOS = Nothing
        Dim frmNOPR As FRMCSDACO = Nothing

        Dim strCallParamsSave As String = ""
        Dim strErrMess As String = ""

        ' Only events this form threw remotely are processed, and the base handler runs before the
        ' specific ones.
        If Not IsMyThrowRemoteEvent() Then Return

        MyBase.GestisciEventiEntity(sender, e)

        Try
            ' A request shorter than 10 characters after trimming cannot carry a full prefix, so
            ' the whole event is ignored.
            If e.TipoEvento.Trim.Length < 10 Then Return

            For i = 0 To e.TipoEvento.Split("|").Length - 1
                Select Case e.TipoEvento.Split("|")(i).Substring(0, 10)
                    Case "NUOVAOFFE:"
                        ' Each child form gets the same oCleGchi through InitEntity, so any change
                        ' it makes is seen by this form once ShowDialog returns.
                        frmNOFF = NTSNewFormModal("FRMCSNUOF")
                        frmNOFF.Init(oMenu, csP, DittaCorrente, Nothing)
                        frmNOFF.InitEntity(oCleGchi)
                        frmNOFF.ShowDialog()

                    Case "NUOVONUOS:"
                        frmNOSE = NTSNewFormModal("FRMCSNUOS")
                        frmNOSE.Init(oMenu, csP, DittaCorrente, Nothing)
                        frmNOSE.InitEntity(oCleGchi)
                        ' Parts are charged to the customer only when the event message is exactly
                        ' "*"; any other message, including an empty one, gives False.
                        frmNOSE.bCa2AddebitaRicambi = IIf(e.Message = "*", True, False)
                        frmNOSE.ShowDialog()

                    Case "NUOVODACO:"
                        'per il richiamo della gestione delle direzioni commerciali....
                        oCleGchi.lDacoNumcontr = CLN__STD.NTSCInt(edOp_numcontr.Text)

                        frmNOPR = NTSNewFormModal("FRMCSDACO")
                        frmNOPR.Init(oMenu, csP, DittaCorrente, Nothing)
                        frmNOPR.InitEntity(oCleGchi)
                        frmNOPR.ShowDialog()

                    Case "NUOVOPREP:"
                        'per il richiamo della gestione dei prepagati...
                        strCallParamsSave = "APRI" & ";" & Strings.Right("".PadLeft(9, "0") & e.TipoEvento.Split("|")(i).Substring(10), 9) & ";"

                        oMenu.RunChild("BSCSPREP", "CLSCSPREP", "Gestione prepagati monte-ore", DittaCorrente, "", "", Nothing, strCallParamsSave, True, True)

                    Case "CAMBIOLEA:"
                        CheckOfferteAperte()

                    Case "CHECKCHIAM"
                        CheckEsistenzaChiamataAperta()

                End Select
            Next

        Catch ex As Exception
            ' Any exception in the loop stops the remaining requests and is reported and logged
            ' through GestError.
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)

        Finally
            ' Runs whether or not an exception occurred, so the modal forms created above are
            ' disposed after the loop.
            If Not frmNOFF Is Nothing Then frmNOFF.Dispose() : frmNOFF = Nothing
            If Not frmNOSE Is Nothing Then frmNOSE.Dispose() : frmNOSE = Nothing
            If Not frmNOPR Is Nothing Then frmNOPR.Dispose() : frmNOPR = Nothing
        End Try
    End Sub

#End Region

#Region " Metodi Form Standard "

    ''' <summary>
    ''' Prepares the form and the entity. InitExt must succeed first; if it fails, the form closes
    ''' before any control is initialised.
    ''' </summary>
    Public Overridable Sub FRMCSGCHI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strErrMess As String = ""
        Dim nNumOp As Integer = 0

        Try
            oCleGchi.strDittaCorrente = DittaCorrente

            If Not oCleGchi.InitExt Then Me.Close() : Return

            Call InitControls()

            ' The default filter covers one month before and one month after the current date,
            ' with status "A".
            edFiltDataDa.Text = DateTime.Now.AddMonths(-1).ToShortDateString
            edFiltDataA.Text = DateTime.Now.AddMonths(1).ToShortDateString
            cbFiltStatus.SelectedValue = "A"

            ' Outside the IsBis case, the filter panel is brought to the front and docked to fill
            ' the form, but it stays hidden until it is shown.
            If Not IsBis() Then fmFilt.BringToFront() : fmFilt.Dock = DockStyle.Fill
            fmFilt.Visible = False

            strCaption = lbOp_codchia.Text

            Call SetStato0()


            ' Each flag is set only when its bit is present in the company module mask: bit 4 sets
            ' bModTCO and bit 128 sets bModCI. Neither flag is cleared here.
            If (oMenu.ModuliDittaDitt(DittaCorrente) And 4) Then oCleGchi.bModTCO = True
            If (oMenu.ModuliDittaDitt(DittaCorrente) And 128) Then oCleGchi.bModCI = True

            ' If LeggiTabpecs fails, the user chooses whether to continue. The default answer is
            ' No, and No closes the form.
            If Not oCleGchi.LeggiTabpecs Then
                Dim d As DialogResult

                d = oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 128550728307978584,
                                                        "Attenzione!" & vbCrLf &
                                                        "Mancano dati in 'Personalizzazione Customer Service'." & vbCrLf &
                                                        "Pertanto non sarà possibile utilizzare alcune funzionalità." & vbCrLf &
                                                        "Proseguire ugualmente con il caricamento del programma?"))
                If d = Windows.Forms.DialogResult.No Then
                    Me.Close()
                    Return
                End If
            End If

            ' When the TTTecno option is off, the two related labels are blanked.
            oCleGchi.bTTTecno = oMenu.GetSettingBus("OPZIONI", ".", ".", "TTTecno", "0", " ", "0")
            If oCleGchi.bTTTecno = False Then
                lbGoldenList.Text = ""
                lbOnSite.Text = ""
            End If

            Dim s As String
            oCleGchi.strPwd = oMenu.GetSettingBus("BSCSGCHI", "OPZIONI", ".", "PwdFatturato", "DEFAULT_PASSWORD", " ", "DEFAULT_PASSWORD").ToString

            ' The discharge account is checked only when one is set. The warning appears only if
            ' LeggiContoScarico returns False and the account is zero afterwards. Because And does
            ' not short-circuit, LeggiContoScarico always runs here.
            If Not oCleGchi.lContoScarico = 0 Then

                If Not oCleGchi.LeggiContoScarico() And oCleGchi.lContoScarico = 0 Then
                    s = oApp.Tr(Me, 130990780222877137, "/scarico")
                    ' The "/scarico" wording is added to the message only when bModCI is set;
                    ' otherwise it is replaced by an empty string.
                    s = IIf(oCleGchi.bModCI, s, "").ToString()

                    oApp.MsgBoxInfo(oApp.Tr(Me, 129446802176914562, "Attenzione!" & vbCrLf & _
                                                                    "Non è stato indicato un conto valido in 'Personalizzazione Customer Service'" & vbCrLf & _
                                                                    "per lo scarico degli eventuali ricambi impegnati e non impegnati" & vbCrLf & _
                                                                    "o il conto esiste ma:" & vbCrLf & _
                                                                    " . non possiede un 'Codice pagamento' valido" & vbCrLf & _
                                                                    " . non possiede un 'Tipo bolla/fattura' valido" & vbCrLf & _
                                                                    " . è bloccato" & vbCrLf & _
                                                                    "o il Tipo bolla/fattura esiste ma non possiede:" & vbCrLf & _
                                                                    " . un 'Magazzino 1' valido;" & vbCrLf & _
                                                                    " . una 'Causale magazzino' valida" & vbCrLf & _
                                                                    "Saranno, pertanto, disabilitate le funzionalità relative all'impegno |" & s & "| dei materiali."))
                End If
            End If

            Call oCleGchi.LeggiTabpeve()

            ' The organisation code is looked up with an operator number of 0.
            oCleGchi.lCodorgaoperat = oMenu.RitornaCodorgaDaOpnome(DittaCorrente, nNumOp)

            oCleGchi.bDeterminaBolliSuOperazEsenti = oMenu.GetSettingBus("OPZIONI", ".", ".", "DeterminaBolliSuOperazEsenti", "0", " ", "0")

            oCleGchi.bIgnoraRecentResp = oMenu.GetSettingBus("BSCSGCHI", "OPZIONI", ".", "IgnoraRecentResp", "0", " ", "0")
            ' The option-level setting takes priority: when it is on, the proposal toolbar item is
            ' unchecked and disabled. Otherwise the per-user RECENT setting decides only whether
            ' the item is checked.
            If oCleGchi.bIgnoraRecentResp Then
                tlbPropRespRepTec.Checked = False
                tlbPropRespRepTec.Enabled = False
            Else
                oCleGchi.bIgnoraRecentResp = oMenu.GetSettingBus("BSCSGCHI", "RECENT", ".", "IgnoraRecentResp", "0", " ", "0")
                If oCleGchi.bIgnoraRecentResp Then
                    tlbPropRespRepTec.Checked = False
                Else
                    tlbPropRespRepTec.Checked = True
                End If
            End If

            Call GctlSetRoules()

            ' The item that charges materials to the customer stays visible if bit 128 is set in
            ' either the supplementary or the main module mask.
            If Not CBool(oMenu.ModuliSupDittaDitt(DittaCorrente) And 128) And _
               Not CBool(oMenu.ModuliDittaDitt(DittaCorrente) And 128) Then
                tlbAddebitaMaterialiaCli.Visible = False
            End If

            oCleGchi.bPartiDaMatricola = oMenu.GetSettingBus("BSCSGCHI", "OPZIONI", ".", "PartiDaMatricola", "0", " ", "0")
            oCleGchi.nFocusInNuovaChiamata = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSCSGCHI", "OPZIONI", ".", "FocusInNuovaChiamata", "0", " ", "0"))

            ' Builds an empty table with three columns (a date string, a start hour and a quantity
            ' of hours) and marks it accepted, so it starts with no pending changes.
            oCleGchi.dttAsatDate = New DataTable
            oCleGchi.dttAsatDate.Columns.Add("data", GetType(System.String))
            oCleGchi.dttAsatDate.Columns.Add("oriniz", GetType(System.Decimal))
            oCleGchi.dttAsatDate.Columns.Add("qtaore", GetType(System.Decimal))
            oCleGchi.dttAsatDate.AcceptChanges()

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once, on first activation. It restores the splitter height, then either performs the
    ''' action named in the call parameters or loads the grid with the opening filters.
    ''' </summary>
    Public Overridable Sub FRMCSGCHI_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst

        Dim strErrMess As String = ""
        Dim strParam As String
        Dim nCodchia As Int32

        Dim Arr() As String
        Dim rsArr() As DataRow

        Try
            If Not IsBis() Then
                ' A saved height is ignored if it is larger than the form height minus 100. The
                ' result is never below 118. For example, a saved 50 gives 118, and a saved 900 on
                ' a form 800 high is ignored.
                Dim nHeightPreservare As Int32 = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSCSGCHI", "RECENT", ".", "spRich", "0", " ", "0"))
                If nHeightPreservare > Me.Height - 100 Then nHeightPreservare = 0
                If nHeightPreservare > 0 Then pnTabPag2Bottom.Height = nHeightPreservare
                If pnTabPag2Bottom.Height < 118 Then pnTabPag2Bottom.Height = 118
            End If

            If Not oCallParams Is Nothing Then

                If Not oCallParams.strParam = "" Then

                    ' The parameter layout is fixed. Characters 1 to 4 hold the command, 6 to 14
                    ' the lead, 16 to 24 the call, 26 to 34 the planned activity, and 36 to 44 the
                    ' completed activity. Each field is trimmed and converted to an integer.
                    strParam = UCase(Trim(Mid(oCallParams.strParam, 1, 4)))

                    If strParam = "NUOV" Then
                        ' A new call for a lead: the call and activity codes are cleared before
                        ' tlbNuovo runs, and the lead code is then shown in the header.
                        oCleGchi.nDagestCodlead = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 6, 9)))
                        oCleGchi.nDagestCodchia = 0
                        oCleGchi.nDagestCodattp = 0
                        oCleGchi.nDagestCodattc = 0
                        tlbNuovo_ItemClick(Me, Nothing)
                        edOp_codlead.Text = oCleGchi.nDagestCodlead.ToString
                    ElseIf strParam = "NUAP" Then
                        oCleGchi.nDagestCodlead = 0
                        ' Opens the existing call and then adds a new planned-activity row. The
                        ' grid receives focus first, so the new record goes into that grid.
                        oCleGchi.nDagestCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))
                        oCleGchi.nDagestCodattp = 0
                        oCleGchi.nDagestCodattc = 0
                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)
                        grVisAttprevc.Focus()
                        tlbRecordNuovo_ItemClick(Me, Nothing)
                    ElseIf strParam = "NUAC" Then
                        oCleGchi.nDagestCodlead = 0
                        oCleGchi.nDagestCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))
                        oCleGchi.nDagestCodattp = 0
                        oCleGchi.nDagestCodattc = 0
                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)
                        grVisAttprevc.Focus()
                        tlbRecordNuovo_ItemClick(Me, Nothing)
                        ' Same as NUAP, but the new activity row is immediately marked as done.
                        ckAp_flevas.Checked = True
                    ElseIf strParam = "NUEV" Then
                        oCleGchi.nDagestCodlead = 0
                        oCleGchi.nDagestCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))
                        oCleGchi.nDagestCodattp = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 26, 9)))
                        oCleGchi.nDagestCodattc = 0
                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)
                        ' Positions the activity grid on the requested activity and shows the
                        ' second tab. An activity that is already done is reported and left
                        ' unchanged; otherwise it is marked as done.
                        AttprevcPosiziona()
                        tsGchi.SelectedTabPageIndex = 1
                        If ckAp_flevas.Checked Then
                            oApp.MsgBoxErr(oApp.Tr(Me, 129472713667882364,
                                                    "Attenzione!" & vbCrLf & _
                                                    "L'attività da svolgere della riga corrente è già stata evasa." & vbCrLf & _
                                                    "Operazione annullata."))
                        Else
                            ckAp_flevas.Checked = True
                        End If

                    ElseIf strParam = "APRI" Then
                        nCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))

                        ' If the fixed position gives 0, the number is taken from a "APRI;n" form
                        ' instead, for example "APRI;123" gives 123. This is used only when the
                        ' split produces exactly two parts.
                        If nCodchia = 0 Then
                            Arr = oCallParams.strParam.Split(";")
                            If Arr.Length = 2 Then
                                nCodchia = CLN__STD.NTSCInt(Arr(1))
                            End If
                        End If

                        oCleGchi.nDagestCodlead = 0
                        oCleGchi.nDagestCodchia = nCodchia
                        oCleGchi.nDagestCodattp = 0
                        oCleGchi.nDagestCodattc = 0
                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)
                    ElseIf strParam = "APAP" Then
                        oCleGchi.nDagestCodlead = 0
                        oCleGchi.nDagestCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))
                        oCleGchi.nDagestCodattp = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 26, 9)))
                        oCleGchi.nDagestCodattc = 0
                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)
                        AttprevcPosiziona()
                        tsGchi.SelectedTabPageIndex = 1

                    ElseIf strParam = "APAC" Then
                        oCleGchi.nDagestCodlead = 0
                        oCleGchi.nDagestCodchia = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 16, 9)))
                        oCleGchi.nDagestCodattp = 0
                        oCleGchi.nDagestCodattc = CLN__STD.NTSCInt(Trim(Mid(oCallParams.strParam, 36, 9)))

                        edOp_codchia.Text = CLN__STD.NTSCStr(oCleGchi.nDagestCodchia)
                        tlbApri_ItemClick(Me, Nothing)

                        ' The planned activity is found from the completed-activity row loaded
                        ' with the call. If no row matches, it stays 0.
                        rsArr = dsGchi.Tables("ATTCONSC").Select("ac_codattc = " & oCleGchi.nDagestCodattc.ToString)
                        If rsArr.Length > 0 Then
                            oCleGchi.nDagestCodattp = CLN__STD.NTSCInt(rsArr(0).Item("ac_codattp"))
                        End If

                        AttprevcPosiziona()
                        tsGchi.SelectedTabPageIndex = 1
                    End If
                End If
            Else
                ' With no call parameters, the form starts by loading the call list using the
                ' opening filters.
                Call CaricaGrigliaFiltriApertura()
            End If

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    ''' <summary>
    ''' The splitter height is saved before any prompt, so it is stored even if closing is
    ''' cancelled.
    ''' </summary>
    Public Overridable Sub FRMCSGCHI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim d As DialogResult
        Dim strErrMess As String = ""
        Try
            oMenu.SaveSettingBus("BSCSGCHI", "RECENT", ".", "spRich", pnTabPag2Bottom.Height.ToString, " ", "NS.", "...", "...")

            ' bInFormClosing is set only while the save prompt and Salva run. Finally resets it,
            ' including on the Exit Sub path.
            bInFormClosing = True

            If tsGchi.Visible Then
                If tlbSalva.Enabled Then
                    ' Shown only while a call is open and can be saved. No closes without saving,
                    ' Cancel keeps the form open, and Yes closes only if Salva(True) succeeds.
                    d = oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 129482783453421087, "Confermi il salvataggio DEFINITIVO della chiamata?"))
                    If d = Windows.Forms.DialogResult.No Then Exit Sub

                    If d = Windows.Forms.DialogResult.Cancel Then
                        e.Cancel = True
                    End If

                    If d = Windows.Forms.DialogResult.Yes Then
                        If Not Salva(True) Then
                            e.Cancel = True
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        Finally
            bInFormClosing = False
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the data containers and sets. Any exception here is ignored, so closing always
    ''' completes.
    ''' </summary>
    Public Overridable Sub FRMCSGCHI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcGchi.Dispose()
            dsGchi.Dispose()

            dcFilt.Dispose()
            dsFilt.Dispose()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Eventi Toolbar "

    ''' <summary>
    ''' ValidaLastControl runs first so that a pending edit is committed. The edit mode "M" is set
    ''' on the entity before Apri reads it.
    ''' </summary>
    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Dim strErrMess As String
        Try
            ValidaLastControl()
            oCleGchi.strEditMode = "M"
            If Not Apri(oCleGchi.strEditMode) Then Return

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    ''' <summary>
    ''' Same order as Apri, but with edit mode "I" for a new call.
    ''' </summary>
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Dim strErrMess As String
        Try
            ValidaLastControl()
            oCleGchi.strEditMode = "I"
            If Not Nuovo(oCleGchi.strEditMode) Then Return

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Dim d As DialogResult
        Dim strErrMess As String
        Try
            ' Yes discards the unsaved changes by returning the form to its initial state through
            ' SetStato0. No leaves everything as it is.
            d = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128550728308134760, "Ripristinare le modifiche apportate?"))
            Select Case d
                Case Windows.Forms.DialogResult.No
                    Return
                Case Windows.Forms.DialogResult.Yes
                    SetStato0()
            End Select

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Dim strErrMess As String
        Try
            ' On success, the form returns to its initial state and the call list is reloaded; on
            ' failure, everything is left as it is so the user can correct it.
            If Not Salva(False) Then Return
            SetStato0()
            CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    Public Overridable Sub tlbSalvaApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalvaApri.ItemClick
        Dim strErrMess As String
        Try
            ' Saves but does not reset the form or reload the grid, so the call stays open. The
            ' result of Salva is not used.
            Salva(False)

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Dim d As DialogResult
        Dim strErrMess As String
        Try
            ' After deleting the loaded call, the form is reset and the list is reloaded so the
            ' deleted call no longer appears.
            d = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129482843458618664, "Confermi la cancellazione DEFINITIVA della chiamata?"))
            Select Case d
                Case Windows.Forms.DialogResult.No
                    Return
                Case Windows.Forms.DialogResult.Yes
                    oCleGchi.DeleteChiamata(dsGchi)
                    SetStato0()
                    CaricaGrigliaFiltriApertura()
            End Select

        Catch ex As Exception
            strErrMess = GestError(ex, Me, "",
                                   oApp.InfoError, oApp.ErrorLogFile,
                                   True)
        End Try
    End Sub

#End Region

#Region " Controlli di Testata "

#End Region

End Class
