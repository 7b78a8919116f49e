Imports SytaVan.CLN__STD

Public Class FRMCSASAT
    Inherits FRM__CHIL

    ''' <summary>
    ''' Dichiarazione della classe CLEGCHI, associata all'entity del programma chiamate
    ''' </summary>
    ''' <remarks></remarks>
    Public oCleGchi As CLECSGCHI

    ''' <summary>
    ''' Dichiarazione della classe CLE__CLDP
    ''' </summary>
    ''' <remarks></remarks>
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Inizializza correttamente la classe CLE__MENU e la classe APPLICAZIONE.
    ''' </summary>
    ''' <param name="Menu">Passa la classe CLE__MENU che gestisce i parametri di menu dell'ambiente.</param>
    ''' <param name="Param">Passa la classe CLE__CLDP che contiene i parametri da lanciare col programma chiamate</param>
    ''' <param name="Ditta">Come impostato nella classe APPLICAZIONE.</param>
    ''' <param name="SharedControls">Come impostato nella classe APPLICAZIONE.</param>
    ''' <returns>True = tutto OK, altrimenti False</returns>
    ''' <remarks></remarks>
    Function Init(ByRef Menu As CLE__MENU, _
                  ByRef Param As CLE__CLDP, _
                  Optional ByVal Ditta As String = "", _
                  Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        'Passa a oMenu la classe ricevuta da menu
        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param

        'Imposta la ditta corrente con quella passata nel parametro Ditta
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta

        'Il tipo documento deve essere vuoto perche' se contiene qualcosa
        'sovrascrivera' l'eventuale valore impostato dall'utente durante la procedura del multidoc
        GctlTipoDoc = ""

        'Inizializza il componente
        InitializeComponent()

        'Dimensione minima della form
        MinimumSize = Size

        'Fine
        Return True

    End Function

    ''' <summary>
    ''' Inizializza i controlli pubblici della panoramica.  Alcuni controlli potrebbero venire inizializzati 
    ''' da programma, al caricamento della maschera o alla immissione del codice principale.
    ''' </summary>
    ''' <remarks>
    ''' La procedura non gestisce il reperimento dei descrittivi, che invece viene 
    ''' fatto nella Entity associata.
    ''' </remarks>
    Public Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)

        'Try...Catch necessario altrimenti gli errori non vengono visualizzati
        'durante la visualizzazione della Form.
        Try
            'Inizializzazione dei vari controlli testo con i relativi parametri
            edCodcal.NTSSetParam(oMenu, oApp.Tr(Me, 130700341061994956, "Calendario"), "0", 3, 0, 999)
            'Inizializza lo zoom per non avere problemi in caso di campo vuoto
            edDatini.NTSSetParam(oMenu, oApp.Tr(Me, 130700345734267044, "Dal"), True)
            edDatfin.NTSSetParam(oMenu, oApp.Tr(Me, 130700345861478151, "Al"), True)
            edGiorni.NTSSetParam(oMenu, oApp.Tr(Me, 130700346072227095, "Giorni"), "0", 3, 0, 999)
            'Forza la visualizzazione dello zoom sul calendario
            edCodcal.NTSForzaVisZoom = True

            'Chiama l'evento "InitControls" durante l'inizializzazione dei controlli
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)

        'Fine
        Exit Sub

    End Sub

    ''' <summary>
    ''' Inizializza le classi collegate.
    ''' </summary>
    ''' <param name="cleGchi">Classe padre (entity chiamante) per l'utilizzo dei vari metodi supportati.</param>
    ''' <remarks>
    ''' Collega la gestione degli eventi remoti dell'entity.
    ''' </remarks>
    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)

        'Per referenziare i metodi supportati
        oCleGchi = cleGchi

        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    ''' <summary>
    ''' Procedura che viene eseguita al caricamento della maschera
    ''' </summary>
    ''' <remarks>
    ''' Inizializza i vari controlli e gestisce il Trace della procedura
    ''' </remarks>
    Public Overridable Sub FRMCSASAT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim nAsatOpinc As Integer = 0

        Try

            InitControls()

            oCleGchi.bAsatAnnullato = True

            If oCleGchi.lAsatOpinc <> 0 AndAlso oCleGchi.RitornaCalendarioDaIncaricato(nAsatOpinc) Then
                edCodcal.Text = nAsatOpinc.ToString
            End If

            edDatini.Text = oCleGchi.strAsatDatini

            edCodcal.Focus()

            GctlSetRoules()

        Catch ex As Exception

            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Con F5 rende attivo lo zoom del controllo che ha il fuoco
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub FRMCSASAT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            'Rende attivo lo zoom del controllo principale associato
            'alla funzione
            If e.KeyCode = System.Windows.Forms.Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Zoom()
                e.Handled = True
            End If

        Catch ex As Exception

            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub


    ''' <summary>
    ''' Verifica l'esistenza del calendario indicato e ne visualizza la descrizione
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub edCodcal_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodcal.ValidatedAndChanged

        Dim dttDocheader As New DataTable
        Dim dttDoc_sez_a As New DataTable

        Try

            If NTSCInt(edCodcal.Text) = 0 Then
                lbDescal.Text = ""
                Exit Sub
            End If

            If Not oCleGchi.RitornaCalendario(NTSCInt(edCodcal.Text), dttDocheader, dttDoc_sez_a) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700352312974308, "Attenzione!" + vbCrLf + "Calendario inesistente per l'anno |" + oCleGchi.nAsatAnno.ToString + "|."))
                edCodcal.Text = edCodcal.OldEditValue.ToString
                Exit Sub
            Else
                lbDescal.Text = NTSCStr(dttDocheader.Rows(0).Item("tb_descal"))
            End If

        Catch ex As Exception
            Dim errMessage As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttDocheader.Clear()
            dttDocheader.Dispose()
            dttDoc_sez_a.Clear()
            dttDoc_sez_a.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Effettua dei controlli prima di procedere; successivamente valorizza il datatable che raccogliera le date da evadere
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            If Not CheckSelection() Then Exit Sub

            If Not CalcolaDate() Then Exit Sub

            If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 130700415997012868, "Attenzione!" + vbCrLf + _
                                                    "E' stata selezionata la generazione automatica di" + vbCrLf + _
                                                    " . '|" + oCleGchi.dttAsatDate.Rows.Count.ToString + _
                                                    "|' Attività da svolgere" + vbCrLf + _
                                                    "nel periodo compreso fra il |" + edDatini.Text + _
                                                    "| e il |" + edDatfin.Text + "|." + vbCrLf + _
                                                    "Procedere?")) = System.Windows.Forms.DialogResult.No Then Exit Sub

            oCleGchi.bAsatAnnullato = False

            Me.Close()


        Catch ex As Exception

            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            oCleGchi.bAsatAnnullato = True

            Me.Close()

        Catch ex As Exception

            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Vede sul datatable per vedere se e' giornata lavorativa; se lo e', si calcolano gli orari di lavoro
    ''' e si valorizza il datatable che ne tiene traccia
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function CalcolaDate() As Boolean

        Dim dtData As Date = edDatini.TextData
        Dim nCounter As Integer = 0
        Dim dttDocheader As New DataTable
        Dim dttDoc_sez_a As New DataTable

        Try

            oCleGchi.RitornaCalendario(NTSCInt(edCodcal.Text), dttDocheader, dttDoc_sez_a)

            'prima di entrare nel ciclo, svuoto il dt
            oCleGchi.dttAsatDate.Clear()
            oCleGchi.dttAsatDate.Dispose()
            oCleGchi.dttAsatDate.AcceptChanges()

            Do While dtData <= NTSCDate(edDatfin.Text)

                Dim Rows As DataRow()

                ' se il giorno è riportato come festivo nel calendario, lo salta
                Rows = dttDoc_sez_a.Select("ca_mese = " & NTSCDate(dtData).Month & " AND ca_giorno = " & NTSCDate(dtData).Day)
                If Rows.Length > 0 Then
                    If NTSCStr(Rows(0).Item("ca_tipogio")) = "F" Then
                        dtData = dtData.AddDays(1)
                        Continue Do
                    End If
                Else

                    Dim nGiorno As Integer = NTSCInt(IIf(dtData.DayOfWeek = DayOfWeek.Sunday, 7, dtData.DayOfWeek))
                    If NTSCStr(dttDocheader.Rows(0).Item("tb_giorno" & nGiorno.ToString)) = "F" Then
                        dtData = dtData.AddDays(1)
                        Continue Do
                    End If

                End If

                nCounter += 1

                If (edGiorni.TextInt > 0 AndAlso nCounter > edGiorni.TextInt) Then Exit Do

                ' gli intervalli lavorativi (unici o doppi) vengono presi dal dettaglio del calendario
                ' se esistono giorni in tabella; altrimenti si utilizza la testata del calendario
                Dim RowTOp As DataRow()
                Dim RowTSl As DataRow()
                RowTOp = dttDoc_sez_a.Select("ca_mese = " & dtData.Month & " AND ca_giorno = " & dtData.Day & " AND ca_orainizm1 <> 0 AND ca_orafinm1 <> 0")
                RowTSl = dttDoc_sez_a.Select("ca_mese = " & dtData.Month & " AND ca_giorno = " & dtData.Day & " AND ca_orainizp1 <> 0 AND ca_orafinp1 <> 0")
                If RowTOp.Length > 0 OrElse RowTSl.Length > 0 Then
                    If RowTOp.Length > 0 Then
                        ' Turno mattino
                        CalcolaDate_ImpostaRange(dtData, NTSCDec(RowTOp(0).Item("ca_orainizm1")), NTSCDec(RowTOp(0).Item("ca_orafinm1")))
                    End If
                    If RowTSl.Length > 0 Then
                        ' Turno pomeriggio
                        CalcolaDate_ImpostaRange(dtData, NTSCDec(RowTSl(0).Item("ca_orainizp1")), NTSCDec(RowTSl(0).Item("ca_orafinp1")))
                    End If
                Else
                    With dttDocheader.Rows(0)
                        ' Turno mattino
                        If NTSCDec(.Item("tb_orainizm1")) <> 0 AndAlso NTSCDec(.Item("tb_orafinm1")) <> 0 Then
                            CalcolaDate_ImpostaRange(dtData, NTSCDec(.Item("tb_orainizm1")), NTSCDec(.Item("tb_orafinm1")))
                        End If
                        ' Turno pomeriggio
                        If NTSCDec(.Item("tb_orainizp1")) <> 0 AndAlso NTSCDec(.Item("tb_orafinp1")) <> 0 Then
                            CalcolaDate_ImpostaRange(dtData, NTSCDec(.Item("tb_orainizp1")), NTSCDec(.Item("tb_orafinp1")))
                        End If
                    End With
                End If

                dtData = dtData.AddDays(1)
            Loop

            oCleGchi.dttAsatDate.AcceptChanges()

            If oCleGchi.dttAsatDate.Rows.Count = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700395904924997, "Attenzione!" + vbCrLf + "Non esistono giorni lavorativi nell'intervallo di date indicato."))
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim errMessage As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttDocheader.Clear()
            dttDocheader.Dispose()
            dttDoc_sez_a.Clear()
            dttDoc_sez_a.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Aggiunge al datatable l'intervallo lavorativo della giornata con la relativa durata in ore
    ''' </summary>
    ''' <param name="dtDataIniz"></param>
    ''' <param name="dOraInizio"></param>
    ''' <param name="dOraFine"></param>
    ''' <remarks></remarks>
    Public Overridable Sub CalcolaDate_ImpostaRange(ByVal dtDataIniz As Date, ByVal dOraInizio As Decimal, ByVal dOraFine As Decimal)

        Dim dtDataOrafine As Date = dtDataIniz
        Dim strMessage As String

        Try

            'Memorizzo i dati dell'impegno nel datatable
            oCleGchi.dttAsatDate.Rows.Add()

            With oCleGchi.dttAsatDate.Rows(oCleGchi.dttAsatDate.Rows.Count - 1)
                .Item("data") = dtDataIniz
                .Item("oriniz") = dOraInizio

                If dOraFine < dOraInizio Then dtDataOrafine = dtDataOrafine.AddDays(1)

                dtDataIniz = dtDataIniz.AddHours(ConvOra60Ora100(dOraInizio, 2))
                dtDataOrafine = dtDataOrafine.AddHours(ConvOra60Ora100(dOraFine, 2))

                .Item("qtaore") = dtDataOrafine.Subtract(dtDataIniz).TotalMinutes / 60
            End With

        Catch ex As Exception
            strMessage = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Restituisce l'ora formattata a partire da un decimale
    ''' </summary>
    ''' <param name="dOra"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function CalcolaOra(ByVal dOra As Decimal) As String

        Dim ss As String = System.Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.TimeSeparator
        Dim strMessage As String

        Try
            dOra = ConvOra100Ora60(dOra)
            Return " " & Strings.Right("0" & NTSCInt(dOra).ToString, 2) & ss & Strings.Left(Mid(NTSCStr(dOra - NTSCInt(dOra)), 3) & "00", 2)
        Catch ex As Exception
            strMessage = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Controlli prima di procedere
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function CheckSelection() As Boolean

        Try

            ' Effettua il controllo sull'ultimo controllo selezionato
            ValidaLastControl()

            If NTSCInt(edCodcal.Text) = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700353497517492, "Attenzione!" + vbCrLf + "Indicare un calendario valido."))
                edCodcal.Focus()
                Return False
            End If

            If edDatini.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700354104955007, "Attenzione!" + vbCrLf + "Indicare una data di inizio valida."))
                edDatini.Focus()
                Return False
            End If

            If NTSCDate(edDatini.Text).Year <> oCleGchi.nAsatAnno Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700360272171373, "Attenzione!" + vbCrLf + "L'anno della data di inizio deve essere |" + oCleGchi.nAsatAnno.ToString + "|."))
                edDatini.Text = oCleGchi.strAsatDatini
                edDatini.Focus()
                Return False
            End If

            If edDatfin.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700354318254419, "Attenzione!" + vbCrLf + "Indicare una data di fine valida."))
                edDatfin.Focus()
                Return False
            End If

            If NTSCDate(edDatfin.Text).Year <> oCleGchi.nAsatAnno Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700360942587001, "Attenzione!" + vbCrLf + "L'anno della data di fine deve essere |" + oCleGchi.nAsatAnno.ToString + "|."))
                edDatfin.Text = ""
                edDatfin.Focus()
                Return False
            End If

            If NTSCDate(edDatini.Text) > NTSCDate(edDatfin.Text) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130700354802880218, "Attenzione!" + vbCrLf + "La data di inizio non può essere superiore alla data di fine."))
                edDatini.Text = oCleGchi.strAsatDatini
                edDatfin.Text = ""
                edDatini.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim errMessage As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    ''' <summary>
    ''' Gestisce lo zoom sul controllo che ha il fuoco
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub Zoom()

        Dim objPatb As New CLE__PATB

        Try
            If edCodcal.Focused Then
                NTSZOOM.strIn = edCodcal.Text

                NTSZOOM.ZoomStrIn("ZOOMCALOP", DittaCorrente, objPatb)

                If NTSZOOM.strIn.Trim <> "" And NTSZOOM.strIn.Trim <> "0" Then edCodcal.Text = NTSZOOM.strIn
            Else
                'Richiama lo zoom del controllo che ha il fuoco
                NTSCallStandardZoom()
            End If

        Catch ex As Exception
            'Mostra un messaggio di errore e gestisce il Trace della procedura
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
