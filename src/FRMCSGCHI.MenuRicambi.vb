' Toolbar and editor event handlers for the FRMCSGCHI child form, which handles a call and the
' part rows in its grid. The commit, unload and charge-to-customer actions follow one sequence.
' Each saves pending part edits, saves the call, and runs an oCleGchi operation that supplies
' document numbers. It then saves again, clears the grid selection, opens another child program
' through oMenu.RunChild with a semicolon-separated "APRI" command string, and calls RicambiApri.
' The links action only reads the current grid row and shows a message. The editor handlers record
' field values on entry in oCleGchi and refill the article and serial fields from one another.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP

Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL


#Region " Dichiarazione variabili"

#End Region

#Region " Oggetti visuali nella form"

#End Region

#Region " Dichiarazioni Eventi della Barra Strumenti"


    ''' <summary>
    ''' Builds one text describing what the current grid row is linked to and shows it in a single
    ''' info box. Three independent flags (RI_GENIMP, RI_SCAMAT, ri_fatturato) each add one line
    ''' when their value is anything other than "N". A row can therefore list up to three links,
    ''' always in the order commitment, unload document, invoice.
    ''' </summary>
    Public Overridable Sub tlbCollegamenti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCollegamenti.ItemClick
        Dim strInfo As String = ""
        Dim strErr As String
        Dim drRiga As DataRow
        Try
            ' With no current row the handler returns silently, so no message box appears.
            If Me.grvNnricambi.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            drRiga = Me.grvNnricambi.NTSGetCurrentDataRow

            ' VB And does not short-circuit, so all three columns are read even when the first is
            ' not "N". Only the exact value "N" counts as no link.
            If NTSCStr(drRiga("RI_GENIMP")) = "N" And NTSCStr(drRiga("RI_SCAMAT")) = "N" And NTSCStr(drRiga("ri_fatturato")) = "N" Then
                strInfo = oApp.Tr(Me, 129672857108964843, "Per l'articolo '|" & NTSCStr(drRiga("RI_CODART")) & "|' NON esistono impegni/scarichi/fatture collegate.")
            Else
                strInfo = oApp.Tr(Me, 129672857091767578, "L'articolo '|" & NTSCStr(drRiga("RI_CODART")) & "|' è collegato a:" & vbCrLf)
                Dim strMotipork As String
                ' The commitment line is chosen by RI_MOTIPORK. A code not listed below adds no
                ' label, so the line starts directly with the number.
                If NTSCStr(drRiga("RI_GENIMP")) <> "N" Then
                    strMotipork = NTSCStr(drRiga("RI_MOTIPORK"))
                    If strMotipork = "#" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857066972656, " . Impegno di commessa n. ")
                    ElseIf strMotipork = "$" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857059375000, " . Ordine fornitore aperto n. ")
                    ElseIf strMotipork = "H" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857049453125, " . Ordine di produzione n. ")
                    ElseIf strMotipork = "O" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857041132812, " . Ordine fornitore n. ")
                    ElseIf strMotipork = "Q" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857031855468, " . Preventivo n. ")
                    ElseIf strMotipork = "R" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857022900390, " . Impegno cliente n. ")
                    ElseIf strMotipork = "V" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857013447265, " . Impegno cliente aperto n. ")
                    ElseIf strMotipork = "X" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672857003125000, " . Impegno di trasferimento n. ")
                    ElseIf strMotipork = "Y" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856990166015, " . Impegno di produzione n. ")
                    End If
                    ' The series is added as "/series" only when RI_MOSERIE is not a single space.
                    ' For example, number 15 with series "A" gives "15/A del " plus RI_MOANNO,
                    ' while series " " gives "15 del " plus RI_MOANNO.
                    strInfo = strInfo & CStr(drRiga("RI_MONUMORD")) & NTSCStr(IIf(NTSCStr(drRiga("RI_MOSERIE")) <> " ", "/" & NTSCStr(drRiga("RI_MOSERIE")), "")) & oApp.Tr(Me, 129672858531845703, " del ") & NTSCStr(drRiga("RI_MOANNO")) & vbCrLf
                End If
                ' The unload line is chosen by RI_MMTIPORK, which has a larger set of document
                ' codes than the commitment codes above. It uses the RI_MM* number, series and
                ' year columns.
                If NTSCStr(drRiga("RI_SCAMAT")) <> "N" Then
                    Dim strTipoRk As String
                    strTipoRk = NTSCStr(drRiga("RI_MMTIPORK"))
                    If strTipoRk = "A" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856901210937, " . Fattura emessa n. ")
                    ElseIf strTipoRk = "B" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856948095703, " . DDT emesso n. ")
                    ElseIf strTipoRk = "C" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856888652343, " . Corrispettivo emesso n. ")
                    ElseIf strTipoRk = "D" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856854892578, " . Fattura differita emessa n. ")
                    ElseIf strTipoRk = "E" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856842568359, " . Nota di addebito emessa n. ")
                    ElseIf strTipoRk = "F" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856801621093, " . Ricevuta fiscale emessa n. ")
                    ElseIf strTipoRk = "I" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856785615234, " . Riemissione ricevuta fiscale n. ")
                    ElseIf strTipoRk = "J" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856776093750, " . Nota di accredito ricevuta n. ")
                    ElseIf strTipoRk = "K" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856766972656, " . Fattura differita ricevuta n. ")
                    ElseIf strTipoRk = "L" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856756894531, " . Fattura immediata ricevuta n. ")
                    ElseIf strTipoRk = "M" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856747207031, " . DDT ricevuto n. ")
                    ElseIf strTipoRk = "N" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856737617187, " . Nota di accredito emessa n. ")
                    ElseIf strTipoRk = "P" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856728652343, " . Fattura/ricevuta fiscale differita n. ")
                    ElseIf strTipoRk = "S" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856718896484, " . Fattura/ricevuta fiscale emessa n. ")
                    ElseIf strTipoRk = "T" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856708798828, " . Carico da produzione n. ")
                    ElseIf strTipoRk = "U" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856698574218, " . Scarico a produzione n. ")
                    ElseIf strTipoRk = "Z" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856686972656, " . Bolla di movimentazione interna n. ")
                    End If
                    strInfo = strInfo & NTSCStr(drRiga("RI_MMNUMDOC")) & NTSCStr(IIf(NTSCStr(drRiga("RI_MMSERIE")) <> " ", "/" & NTSCStr(drRiga("RI_MMSERIE")), "")) & oApp.Tr(Me, 129672858689687500, " del ") & NTSCStr(drRiga("RI_MMANNO")) & vbCrLf
                End If
                ' The invoice line reads the separate ri_*f columns and gives labels only to codes
                ' A, B and C. Any other code leaves the number without a label.
                If NTSCStr(drRiga("ri_fatturato")) <> "N" Then
                    Dim strTipoRk As String
                    strTipoRk = NTSCStr(drRiga("ri_mmtiporkf"))
                    If strTipoRk = "A" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672855904560547, " . Fattura emessa n. ")
                    ElseIf strTipoRk = "B" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672856005996093, " . DDT emesso n. ")
                    ElseIf strTipoRk = "C" Then
                        strInfo = strInfo & oApp.Tr(Me, 129672855992568359, " . Corrispettivo emesso n. ")
                    End If
                    strInfo = strInfo & NTSCStr(drRiga("ri_mmnumdocf")) & NTSCStr(IIf(NTSCStr(drRiga("ri_mmserief")) <> " ", "/" & NTSCStr(drRiga("ri_mmserief")), "")) & oApp.Tr(Me, 129672858673046875, " del ") & NTSCStr(drRiga("ri_mmannof")) & vbCrLf
                End If
            End If

            drRiga = Nothing
            ' The message is shown once, after all applicable lines have been appended. Any
            ' exception goes to GestError instead of the message box.
            oApp.MsgBoxInfo(strInfo)

        Catch excErr As Exception
            strErr = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


    ''' <summary>
    ''' Commits the selected parts. It saves part edits and the call, calls oCleGchi.ImpegnaRicambi,
    ''' saves the call again, and then opens the order program on the resulting document. The result
    ''' of the form-level RicambiSalva is not checked, so only the Salva calls and ImpegnaRicambi
    ''' can stop the sequence.
    ''' </summary>
    Public Overridable Sub tlbImpegnaRicambi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpegnaRicambi.ItemClick
        Dim lMonumord, lMmannof As Integer
        Dim strChiamo As String
        Dim strMoserie As String = ""
        Dim strMsg As String
        strChiamo = ""
        Try
            ' Salvo le variazione fatte dall'utente sul
            ' saldo quantità ordinato dello storico del ricambio
            RicambiSalva()
            ' Verifica salvataggio chiamata
            If Not Salva(True) Then
                Exit Sub
            End If

            ' lMonumord, strMoserie and lMmannof are passed in still at zero or empty and are then
            ' used to build the command string. If this call returns False, the handler stops
            ' before the second save and before any program is opened.
            If Not oCleGchi.ImpegnaRicambi(lMonumord, strMoserie, lMmannof) Then
                Exit Sub
            End If
            ' Effettuo il secondo salvataggio
            If Not Salva(True) Then
                Exit Sub
            End If

            ' The selection is cleared by calling the toolbar handler directly with a Nothing
            ' event argument. The handler therefore must not rely on e.
            Me.tlbRicDeselAll_ItemClick(tlbRicDeselAll, Nothing)

            ' Richiamare impegno ordine
            strChiamo = "APRI;#;" & Strings.Right("".PadLeft(4, "0"c) & NTSCStr(lMonumord), 4) & ";" & strMoserie & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lMmannof), 9) & ";"

            ' The command takes the form "APRI;#;" + number + ";" + series + ";" + lMmannof + ";".
            ' Each number gets leading zeros and is then cut to its rightmost 4 or 9 characters.
            ' For example, 7, "A" and 123 give "APRI;#;0007;A;000000123;". A number above 9999
            ' loses its leading digits, so 12345 gives "2345". The "#" matches the commitment code
            ' that the links message labels as a job commitment.
            Me.oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129473507223000604, "Gestione Ordini/Impegni"), Me.DittaCorrente, "", "", Nothing, strChiamo, True, True)

            Me.RicambiApri()

        Catch excErr As Exception
            strMsg = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Unloads the selected parts into a document. Unlike the commit and charge actions, this one
    ''' calls oCleGchi.RicambiSalva(False) and stops if it returns False. ScaricaRicambi is called
    ''' with False as its last argument, which is the only difference from the charge-to-customer
    ''' handler.
    ''' </summary>
    Public Overridable Sub tlbScaricaRicambi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbScaricaRicambi.ItemClick
        Dim lMmannof, lRiga_prev As Integer
        Dim strChiamo As String
        Dim strMoserie As String = ""
        Dim strSerie_prev As String
        Dim strMsg As String
        strChiamo = ""
        strSerie_prev = ""

        Try
            ' Salvo le variazione fatte dall'utente sul
            ' saldo quantità ordinato dello storico del ricambio
            If Not oCleGchi.RicambiSalva(False) Then
                Exit Sub
            End If

            ' Verifica salvataggio chiamata
            If Not Salva(True) Then
                Exit Sub
            End If


            ' Richiamare scarico ordine
            If Not oCleGchi.ScaricaRicambi(strSerie_prev, lRiga_prev, strMoserie, lMmannof, False) Then
                Exit Sub
            End If

            ' Effettuo il secondo salvataggio
            If Not Salva(True) Then
                Exit Sub
            End If


            Me.tlbRicDeselAll_ItemClick(tlbRicDeselAll, Nothing)

            'Richiamare scarico ordine
            strChiamo = "APRI;" & strSerie_prev & ";" & Strings.Right("".PadLeft(4, "0"c) & lRiga_prev, 4) & ";" & strMoserie & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lMmannof), 9) & ";"
            ' The command is "APRI;" + strSerie_prev + ";" + lRiga_prev padded to 4 digits + ";" +
            ' strMoserie + ";" + lMmannof padded to 9 digits + ";". For example, "B", 42, "A" and
            ' 5 give "APRI;B;0042;A;000000005;". lRiga_prev is joined as an Integer, so VB
            ' converts it to text before padding.
            Me.oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129478445207812500, "Gestione Documenti"), Me.DittaCorrente, "", "", Nothing, strChiamo, True, True)

            Me.RicambiApri()

        Catch excErr As Exception
            strMsg = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Charges the materials to the customer. It follows the same steps as the unload handler but
    ''' passes True to ScaricaRicambi. Pending part edits are saved with the form-level
    ''' RicambiSalva, and its result is ignored.
    ''' </summary>
    Public Overridable Sub tlbAddebitaMaterialiaCli_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAddebitaMaterialiaCli.ItemClick
        Dim lMmannof, lRiga_prev As Integer
        Dim strChiamo As String
        Dim strMoserie As String = ""
        Dim strSerie_prev As String
        Dim strMsg As String
        strChiamo = ""
        strSerie_prev = ""
        Try
            ' Salvo le variazione fatte dall'utente sul
            ' saldo quantità ordinato dello storico del ricambio
            RicambiSalva()

            ' Verifica salvataggio chiamata
            If Not Salva(True) Then
                Exit Sub
            End If


            ' Richiamare scarico ordine
            If Not oCleGchi.ScaricaRicambi(strSerie_prev, lRiga_prev, strMoserie, lMmannof, True) Then
                Exit Sub
            End If

            ' Effettuo il secondo salvataggio
            If Not Salva(True) Then
                Exit Sub
            End If


            Me.tlbRicDeselAll_ItemClick(tlbRicDeselAll, Nothing)

            ' Richiamare scarico ordine
            strChiamo = "APRI;" & strSerie_prev & ";" & Strings.Right("".PadLeft(4, "0"c) & lRiga_prev, 4) & ";" & strMoserie & ";" & Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lMmannof), 9) & ";"
            ' The document program is opened with the same command format as the unload action.
            ' Only the translation key of the window title differs.
            Me.oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129667066179306641, "Gestione Documenti"), Me.DittaCorrente, "", "", Nothing, strChiamo, True, True)

            Me.RicambiApri()


        Catch excErr As Exception
            strMsg = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens help by sending an F1 keystroke to the active window. SendWait blocks until that key
    ''' has been processed.
    ''' </summary>
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try
            System.Windows.Forms.SendKeys.SendWait("{F1}")
        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    ''' <summary>
    ''' Closes the form. Any closing checks run in the form's own close events, not here.
    ''' </summary>
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Chiamo la funzione di chiusura dell'entita
            Me.Close()

        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
#End Region

#Region " Dichiarazione Eventi nonToolBar"


    ''' <summary>
    ''' The open action runs only when Enter is pressed, the call code converts to a number above
    ''' zero, and tlbApri is enabled. Because And does not short-circuit, the text is converted on
    ''' every key press.
    ''' </summary>
    Public Overridable Sub edOp_codchia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edOp_codchia.KeyDown
        Try
            ' L'utente deve aver premuto Enter e uno dei tre controlli deve valere vero
            If e.KeyCode = Keys.Enter And _
                    (NTSCInt(Me.edOp_codchia.Text) > 0) And Me.tlbApri.Enabled Then

                ' Effettuo la stessa operazione (emulo) del tlb per aprire il documento ordine
                Me.tlbApri_ItemClick(Me, Nothing)
                Me.NTSKeyDownEnterNotEmulateTabNow()
            End If

        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Records the contract number present when focus enters the editor, keeping it in
    ''' oCleGchi.lNumcontrPrev rather than on the form.
    ''' </summary>
    Public Overridable Sub edOp_numcontr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_numcontr.Enter
        Try
            ' Salvo valore di uscita 
            ' del campo <numcontr>
            oCleGchi.lNumcontrPrev = NTSCInt(edOp_numcontr.Text)

        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Records the raw call date text on entry, without any conversion, in oCleGchi.strDatchiaPrev.
    ''' </summary>
    Public Overridable Sub edOp_datchia_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_datchia.Enter
        Try
            ' Salvo valore di uscita 
            ' del campo <datchia>
            oCleGchi.strDatchiaPrev = edOp_datchia.Text

        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Records the call time on entry as a Decimal in oCleGchi.dOrachiaPrev.
    ''' </summary>
    Public Overridable Sub edXx_orachia_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edXx_orachia.Enter
        Try
            ' Salvo valore di uscita 
            ' del campo <orachia>
            oCleGchi.dOrachiaPrev = NTSCDec(edXx_orachia.Text)


        Catch excErr As Exception
            Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' When the production serial changes, related fields are reset. If the reset does not already
    ''' fill the fields, the article code and first serial are looked up from the serial and the
    ''' lead code. The outer Finally resets bCampiInizializzatiDaMatricola on every exit path,
    ''' including the early Exit Sub lines, so the flag only affects this one event.
    ''' </summary>
    Public Overridable Sub edMatrprod_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edMatrprod.ValidatedAndChanged
        Dim strCodart As String = ""
        Dim strMatric1 As String = ""
        Try
            Try
                ' puo' dare problemi con il tab per ripetere il tab dopo eventuale diverso cod art scrittio dall'utente???  
                If bSaltaInizializzaCampiDaMatrprod Then Exit Sub
                If Me.edMatrprod.Text.Trim = "" Then Exit Sub

                ' 12.06.2008 - 
                ' inizializzo campi impianto-AMU-ATU in quanto:
                ' -- sono variabili e quindi devono svincolate.
                ' -- in base al contratto, associatoci, verra"
                ' -- ricavato il cliente impianto.
                InizializzaCampiDaMatricole(2)
                ' InizializzaCampiDaMatricole(2) can set this flag. When it is set, the lookup
                ' below is skipped and the reset fields are kept.
                If bCampiInizializzatiDaMatricola Then
                    Exit Sub
                End If
                ' edOp_codlead is converted to an integer for the lookup. On False, the article
                ' and serial fields keep their current values.
                If Not oCleGchi.SelezionaCodartMatricDaMatrprod(NTSCInt(edOp_codlead.Text), Me.edMatrprod.Text, strCodart, strMatric1) Then Exit Sub
                edOp_codart.NTSTextDB = strCodart
                edOp_matric1.NTSTextDB = strMatric1
            Catch excErr As Exception
                Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            bCampiInizializzatiDaMatricola = False
        End Try

    End Sub

    ''' <summary>
    ''' When the first serial changes, the open-call check runs and related fields are reset with
    ''' source 1. If an article code is also present, the production serial is then filled from the
    ''' matching serial record.
    ''' </summary>
    Public Overridable Sub edOp_matric1_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOp_matric1.ValidatedAndChanged
        Dim dtMatric As New DataTable
        Try
            Try
                ' This check runs before the empty test, so it also runs when the serial is
                ' cleared.
                CheckEsistenzaChiamataAperta()
                ' puo' dare problemi con il tab per ripetere il tab dopo eventuale diverso cod art scrittio dall'utente???  
                If Me.edOp_matric1.Text.Trim = "" Then Exit Sub

                ' 12.06.2008 - 
                ' inizializzo campi impianto-AMU-ATU in quanto:
                ' -- sono variabili e quindi devono svincolate.
                ' -- in base al contratto, associatoci, verra"
                ' -- ricavato il cliente impianto.
                InizializzaCampiDaMatricole(1)


                ' Aggiorno la tabella [ministo] solamente se il
                ' codice articolo che corrisponde e' gestito a matricola
                If Me.edOp_codart.Text.Trim <> "" And Me.edOp_matric1.Text.Trim <> "" Then
                    ' Both the article and the serial must be non-blank. A True result is taken to
                    ' mean dtMatric has at least one row, and rl_matrprod is read from the first
                    ' row.
                    If oCleGchi.RitornaNNMATRICSDaMatricola(1, _
                        Me.edOp_matric1.Text, Me.edOp_codart.Text, dtMatric) Then
                        Me.edMatrprod.Text = NTSCStr(dtMatric.Rows(0).Item("rl_matrprod"))
                    End If
                End If
            Catch excErr As Exception
                Dim strErr As String = CLN__STD.GestError(excErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            ' The lookup table is cleared and disposed in Finally, so this also happens after the
            ' early Exit Sub and after errors.
            dtMatric.Clear()
            dtMatric.Dispose()
        End Try

    End Sub

#End Region

End Class
