' Fills the header fields (lead, article and the two serial numbers) from the serial-number
' registry, and loads the filter grid through oCleGchi.GetDataGriFilt, reloading it whenever a
' filter field or the status combo changes. Double-clicking a grid row runs the same handler as
' the Open toolbar item. Two buttons edit the eight ap_opinc or ac_opinc note columns of the first
' ATTIVIT row through a modal FRMCSSUPP dialog, and changes are copied back only when the dialog
' reports bOk. An insert-mode check warns about an existing open call for the same lead. All of
' this shares the form's oCleGchi instance and the dsGchi and dsFilt datasets.
Imports System.Runtime.InteropServices.Marshal

Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQL
Imports SytaVan.CLE__APP
Imports SytaVan.CLI__CFG
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE_BASE
Imports SytaVan.CLI__SKIN


Partial Public Class FRMCSGCHI
  Inherits FRM__CHIL

  'Dichiara il CLE

  'Dataset e BindingSource dei filtri

  '-------------------------------------------------------------------------------
  Public Overridable Sub InizializzaCampiDaMatricole(ByVal nOrigine As Integer)
    '------------------------------------------------------------------------------
    'Inizializza od aggiorna tutti i campi rimasti vuoti di TESTATA con info presenti nelle Matricole,
    '                                         quando cerco x:
    '                                         - 1 - matricola
    '                                         - 2 - matricola prodotto

    '===============================================================================
    Dim strMatric As String = ""
    ' Receives the registry rows that match the typed serial; it is cleared and disposed in
    ' Finally on every path.
    Dim dttMatric As New DataTable

    ' Receives the lead row for the single matching registry row; it is released in Finally like
    ' dttMatric.
    Dim dttLeads As New DataTable

    Try
      ' The flag is reset before any check, so every early exit, ambiguous match or exception
      ' leaves it False; only a complete single-row fill sets it True.
      Me.bCampiInizializzatiDaMatricola = False

      ' Runs only when oCleGchi.bPartiDaMatricola is set and both lead and article are still
      ' empty, so values already entered are never overwritten. Plain And evaluates all three
      ' operands.
      If oCleGchi.bPartiDaMatricola And NTSCInt(edOp_codlead.Text) = 0 _
             And edOp_codart.Text.Trim = "" Then

        ' Any nOrigine other than 1 or 2 leaves strMatric empty, and that empty string is still
        ' passed to the lookup.
        Select Case nOrigine
          Case 1 ' da Matricola
            strMatric = edOp_matric1.Text
          Case 2 ' da Matricola Prodotto
            strMatric = edMatrprod.Text
        End Select

        ' Rows are read only when the lookup returns True; nOrigine is passed on so the lookup
        ' knows which serial field was typed.
        If oCleGchi.RitornaNNMATRICSDaMatricola(nOrigine, strMatric, "", dttMatric) = True Then

          ' With more than one match the serial is ambiguous, so no field is filled and the flag
          ' stays False; the user only gets a list of the matches.
          If dttMatric.Rows.Count > 1 Then

            'Se ho valori inconsistenti...
            strMatric = oApp.Tr(Me, 130286341516725390, "Attenzione!" & vbCrLf & _
                                                        "La matricola digitata risulta presente nell'Anagrafica Matricole (parco), " & _
                                                        "dei seguenti Leads:")

            ' Each row adds one block to the message. Example: rl_conto 123, rl_coddest 2,
            ' le_descr1 "X" gives " --> Cliente/Destinazione 123/2 - X", followed by an indented
            ' article line. With rl_coddest 0 the "/Destinazione" and "/2" parts are dropped.
            For nLead As Integer = 0 To dttMatric.Rows.Count - 1
              Dim drLead As DataRow = dttMatric.Rows(nLead)
              strMatric += vbCrLf & " --> Cliente" & _
                           IIf(NTSCInt(drLead("rl_coddest")) <> 0, "/Destinazione ", " ").ToString & _
                           NTSCStr(drLead("rl_conto")) & IIf(NTSCInt(drLead("rl_coddest")) <> 0, "/" & NTSCStr(drLead("rl_coddest")), "").ToString & _
                           IIf(NTSCStr(drLead("le_descr1")).Trim <> "", " - ", "").ToString & NTSCStr(drLead("le_descr1")).Trim & _
                                              vbCrLf & _
                                              "     Articolo " & NTSCStr(drLead("rl_codart")) & _
                           IIf(NTSCStr(drLead("ar_descr")).Trim <> "", " - ", "").ToString & NTSCStr(drLead("ar_descr")).Trim

            Next

            ' Informational only; the method then ends without touching any field.
            oApp.MsgBoxInfo(strMatric)
          Else

            'Recupero le informazioni del Lead
            If oCleGchi.RitornaLeads(dttMatric.Rows(0), dttLeads) = True Then
              ' The lead code is set only when RitornaLeads returns True; otherwise the lead field
              ' stays empty while the article and serial are still filled.
              edOp_codlead.NTSTextDB = NTSCStr(dttLeads.Rows(0)("le_codlead"))
            End If


            'Aggiorno le informazioni sull'ARTICOLO ed eventualmente su MATRICOLA o MATRICOLA PRODOTTO
            With dttMatric.Rows(0)
              ' The guard above ensured the article was empty, so this fills it rather than
              ' replacing user input.
              edOp_codart.NTSTextDB = NTSCStr(.Item("rl_codart"))

              ' Fills the serial field the user did not type: a lookup by serial fills the product
              ' serial, and a lookup by product serial fills the serial.
              Select Case nOrigine
                Case 1 ' da Matricola
                  edMatrprod.Text = NTSCStr(.Item("rl_matrprod"))
                Case 2 ' da Matricola Prodotto
                  edOp_matric1.NTSTextDB = NTSCStr(.Item("rl_matric"))
              End Select
            End With

            ' Set only after lead, article and the paired serial have been written, so callers can
            ' rely on the flag meaning a full single-match fill.
            Me.bCampiInizializzatiDaMatricola = True

          End If

        End If
      End If

    Catch ex As Exception
      ' Exceptions are logged and shown through GestError and are not rethrown;
      ' bCampiInizializzatiDaMatricola stays False.
      Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      ' Runs on success, on the ambiguous path and after exceptions alike.
      dttMatric.Clear()
      dttMatric.Dispose()

      dttLeads.Clear()
      dttLeads.Dispose()

    End Try
  End Sub


  '---------------------------------------------------------------------------------------
  Public Overridable Function CaricaGrigliaFiltriApertura() As Boolean
    '-------------------------------------------------------------------------------------
    Try
      ' The three guards that follow return False without querying: before the form's first
      ' activation, while it is closing, or when the filter panel is hidden. This stops change
      ' events raised during load, close or hidden use from running queries.
      If NTSActiveFirstOccured = False Then
        Return False
      End If

      If Me.bInFormClosing = True Then
        Return False
      End If

      '192041
      'Vedo se carico lista stanze solamente se il pannello FILTRI è visibile
      If fmFilt.Visible = False Then
        ' With the panel hidden the grid keeps whatever it showed before.
        Return False
      End If

      ' The wait cursor is restored in Finally, which also covers the early Return False below.
      Me.Cursor = Cursors.WaitCursor

      'Carico riga di stanze filtrate
      If oCleGchi.GetDataGriFilt(edFiltDataDa.Text, _
                                    edFiltDataA.Text, _
                                    NTSCInt(edFiltTipoatt.Text), _
                                    NTSCInt(edFiltTipochia.Text), _
                                    NTSCInt(edFiltLead.Text), _
                                    cbFiltStatus.SelectedValue, _
                                    NTSCInt(edFiltZona.Text), _
                                    NTSCInt(edFiltOperat.Text), _
                                    dsFilt) = False Then
        ' On False the binding source and grid are left as they were, so the previous result stays
        ' visible.
        Return False
      End If

      'assegna il datasource al BindingSource dei FILTRI
      dcFilt.DataSource = dsFilt.Tables("FILTRI")
      ' Marks the freshly loaded rows as unchanged, so the grid data carries no pending row
      ' states.
      dsFilt.AcceptChanges()
      'Carico datasource della griglia 
      grFilt.DataSource = dcFilt

      ' If an exception is caught, control falls out of the Try and the function returns its
      ' default value, False.
      Return True

    Catch ex As Exception
      Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      Me.Cursor = Cursors.Default

    End Try
  End Function


    '-----------------------------------------------------------------------------------
    Public Overridable Sub grFilt_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grFilt.MouseDoubleClick
        '-----------------------------------------------------------------------------------
        Try
            ' A double click on empty grid space, with no current row, does nothing.
            If grvFilt.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            'Apro la cella
            edOp_codchia.Text = "0"
            ' The code field is reset to "0" before the same handler as the Open toolbar item
            ' runs, with Nothing as its event arguments.
            tlbApri_ItemClick(tlbApri, Nothing)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    '----------------------------------------------------------------------------------------------------------------
    Public Overridable Sub cbFiltStatus_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFiltStatus.SelectedValueChanged
        '----------------------------------------------------------------------------------------------------------------
        Try
            ' Any status change reloads the grid; changes raised before first activation are
            ' stopped by the guards in CaricaGrigliaFiltriApertura.
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    
    ''' <summary>
    ''' This and the handlers below for lead, zone, call type, operator and both dates all do the
    ''' same thing: reload the grid with every filter value read again from the screen.
    ''' </summary>
    Public Overridable Sub edFiltTipoatt_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltTipoatt.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid once the lead filter has been validated and changed.
    ''' </summary>
    Public Overridable Sub edFiltLead_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltLead.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid once the zone filter has been validated and changed.
    ''' </summary>
    Public Overridable Sub edFiltZona_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltZona.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid once the call-type filter has been validated and changed.
    ''' </summary>
    Public Overridable Sub edFiltTipochia_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltTipochia.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid once the operator filter has been validated and changed.
    ''' </summary>
    Public Overridable Sub edFiltOperat_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltOperat.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' The date texts are passed to GetDataGriFilt as typed, without conversion here.
    ''' </summary>
    Public Overridable Sub edFiltDataDa_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltDataDa.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid once the end date has been validated and changed.
    ''' </summary>
    Public Overridable Sub edFiltDataA_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edFiltDataA.ValidatedAndChanged
        Try
            Me.CaricaGrigliaFiltriApertura()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub


    ''' <summary>
    ''' Requires dsGchi to hold an ATTIVIT table with at least one row; only row 0 is read and
    ''' written. Works on the ap_ columns, while cmdAcSupp_Click does the same for the ac_ columns.
    ''' </summary>
    Public Overridable Sub cmdApSupp_Click(sender As Object, e As EventArgs) Handles cmdApSupp.Click
        Dim frm As FRMCSSUPP = Nothing

        Try
            ' The dialog is created through the framework's modal factory and cast to its concrete
            ' type so its fields can be reached.
            frm = DirectCast(Me.NTSNewFormModal("FRMCSSUPP"), FRMCSSUPP)

            ' The dialog works on the same CLE instance as this form, not a copy.
            frm.oCleGchi = Me.oCleGchi 'Passo il CLE

            ' Init runs before the text fields are set, so the values written below come after the
            ' dialog's own setup.
            frm.Init(oMenu, Nothing, Me.DittaCorrente, Nothing)

            'riversa nei testi del form le note
            frm.edOpinc1.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc1"))
            frm.edOpinc2.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc2"))
            frm.edOpinc3.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc3"))
            frm.edOpinc4.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc4"))
            frm.edOpinc5.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc5"))
            frm.edOpinc6.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc6"))
            frm.edOpinc7.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc7"))
            frm.edOpinc8.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc8"))

            'Apro Frm in modale
            frm.ShowDialog()

            ' Closing the dialog without confirming leaves the ATTIVIT row unchanged.
            If frm.bOk = True Then

                ' All eight columns are written back as strings, even ones the user did not edit.
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc1") = frm.edOpinc1.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc2") = frm.edOpinc2.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc3") = frm.edOpinc3.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc4") = frm.edOpinc4.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc5") = frm.edOpinc5.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc6") = frm.edOpinc6.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc7") = frm.edOpinc7.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ap_opinc8") = frm.edOpinc8.Text

            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            If (frm IsNot Nothing) Then
                ' The dialog is disposed on every path, including after an exception.
                frm.Dispose()
            End If
            frm = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Same flow as cmdApSupp_Click, but on the ac_opinc1 to ac_opinc8 columns of the same first
    ''' ATTIVIT row.
    ''' </summary>
    Public Overridable Sub cmdAcSupp_Click(sender As Object, e As EventArgs) Handles cmdAcSupp.Click
        Dim frm As FRMCSSUPP = Nothing

        Try
            ' The dialog comes from the same modal factory as in cmdApSupp_Click.
            frm = DirectCast(Me.NTSNewFormModal("FRMCSSUPP"), FRMCSSUPP)

            ' The dialog shares this form's CLE instance.
            frm.oCleGchi = Me.oCleGchi 'Passo il CLE

            frm.Init(oMenu, Nothing, Me.DittaCorrente, Nothing)

            'riversa nei testi del form le note
            frm.edOpinc1.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc1"))
            frm.edOpinc2.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc2"))
            frm.edOpinc3.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc3"))
            frm.edOpinc4.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc4"))
            frm.edOpinc5.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc5"))
            frm.edOpinc6.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc6"))
            frm.edOpinc7.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc7"))
            frm.edOpinc8.Text = NTSCStr(dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc8"))

            'Apro Frm in modale
            frm.ShowDialog()

            ' Only a confirmed dialog writes back; a cancel keeps the row as it was.
            If frm.bOk = True Then

                ' All eight ac_ columns are overwritten with the dialog texts.
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc1") = frm.edOpinc1.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc2") = frm.edOpinc2.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc3") = frm.edOpinc3.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc4") = frm.edOpinc4.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc5") = frm.edOpinc5.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc6") = frm.edOpinc6.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc7") = frm.edOpinc7.Text
                dsGchi.Tables("ATTIVIT").Rows(0)("ac_opinc8") = frm.edOpinc8.Text

            End If

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            If (frm IsNot Nothing) Then
                ' The dialog is released in Finally whatever happened above.
                frm.Dispose()
            End If
            frm = Nothing
        End Try
    End Sub


    '--------------------------------------------------------------------------------------
    Public Overridable Sub CheckEsistenzaChiamataAperta()
        '--------------------------------------------------------------------------------------
        Dim strMessaggio As String = ""

        ' Filled by oCleGchi.CheckEsistenzaChiamataAperta with the matching open calls.
        Dim dttChiaAperte As New DataTable

        ' The check runs only while a new call is being inserted; in any other edit mode the
        ' method exits at once.
        Try
            'se non sono in inserimento esco
            If (oCleGchi.strEditMode <> "I") Then Exit Sub

            'Esco se Chiamata CHIUSA
            Select Case cbOp_status.SelectedValue
                ' No warning is needed when the call being entered is itself closed or suspended.
                Case "C", "Z" 'Chiuso o Sospeso
                    Exit Sub
            End Select

            'Se viene trovata la CHIAMATA APERTA stessa...
            If oCleGchi.CheckEsistenzaChiamataAperta(NTSCInt(edOp_codlead.Text), _
                                                     edOp_codart.Text, _
                                                     edOp_matric1.Text, _
                                                     NTSCInt(edOp_codtchi.Text), _
                                                     dttChiaAperte) = False Then Exit Sub

            'Compongo messaggio con Descr. Info
            With dttChiaAperte.Rows(0)

                ' Empty when the call type has no tb_destchi text; otherwise it is appended after
                ' the translated text rather than passed inside it.
                Dim strDestChi As String = IIf(NTSCStr(.Item("tb_destchi")).Trim <> "", _
                                               " - |" & NTSCStr(.Item("tb_destchi")).Trim & "|", _
                                               "").ToString

                ' Only the first returned call is described, even if the lookup found several.
                strMessaggio = oApp.Tr(Me, 130582758920381293, _
                                       "Attenzione!" & vbCrLf & _
                                       "Esiste già una Chiamata (|" & NTSCStr(.Item("op_codchia")) & "|) " & _
                                       "relativa al Lead '|" & edOp_codlead.Text & "|'" & vbCrLf & _
                                       "Oggetto: |" & NTSCStr(.Item("op_oggetto")) & "|" & vbCrLf & _
                                       "Tipo chiamata: |" & NTSCStr(.Item("op_codtchi")) & "|") & strDestChi

                ' The article line is added only when an article code is filled in.
                If edOp_codart.Text.Trim <> "" Then
                    ' strDestChi is reused here to hold the article-description suffix; it is
                    ' empty when ar_descr is blank.
                    strDestChi = IIf(NTSCStr(.Item("ar_descr")).Trim <> "", " - ", "").ToString & _
                                     "|" & NTSCStr(.Item("ar_descr")).Trim & "|"

                    strMessaggio += vbCrLf & oApp.Tr(Me, 130582804468158158, _
                                                     "Articolo: '|" & edOp_codart.Text.Trim & "|'") & strDestChi
                End If
                ' The serial line likewise appears only when a serial was typed.
                If edOp_matric1.Text.Trim <> "" Then
                    ' The serial shown is the one typed on screen, not a value from the returned
                    ' row.
                    strMessaggio += vbCrLf & oApp.Tr(Me, 130582805972493543, _
                                                     "Matricola: '|" & edOp_matric1.Text.Trim & "|'")
                End If


                ' The warning is informational only: nothing here stops the insert or changes any
                ' field.
                oApp.MsgBoxInfo(strMessaggio)

            End With

            '------------------------------------------------------------------------------
        Catch ex As Exception
            ' Errors are reported through GestError and not rethrown, so the caller goes on as if
            ' no open call were found.
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' The result table is released on every path, including the early Exit Sub cases.
            dttChiaAperte.Clear()
            dttChiaAperte.Dispose()

        End Try
    End Sub

End Class
