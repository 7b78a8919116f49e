' Turns each row of a calendar date table held by oCleGchi into a new activity.
' CreaAttivitaDaSvolgere adds an ATTIVIT row with AttivitNuovo, copies in the date and start time
' (and an operator, if one is set), and saves it through oCleGchi. It then writes the row's hours
' into the matching 'O' detail rows of ATTIVITD and ATTPREVCD. The save inside the loop runs
' before those detail edits, so one more save after the loop is needed for the last activity. The
' cursor stays busy for the whole run and is reset on every exit.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports System.Data.SqlClient


Partial Public Class FRMCSGCHI
    Inherits SytaVan.FRM__CHIL


#Region " Codice modulo "

#Region " Variabili standard "

#End Region

#Region " Metodi standard modulo "

  ''' <summary>
  ''' Returns True once every calendar row is processed and the user has been told. On an exception
  ''' the error goes to GestError and the function falls through to its default of False.
  ''' </summary>
  Public Overridable Function CreaAttivitaDaSvolgere() As Boolean
    Dim lCodattp As Integer = 0
    Try
      Dim dtrT() As DataRow
      Dim strErr As String
      Try
        tsGchi.SelectedTabPageIndex = 0
        ' With no activity rows yet, data binding is cleared before rows are added.
        If dsGchi.Tables("ATTIVIT").Rows.Count = 0 Then NTSFormClearDataBinding(Me)
        Me.Cursor = Cursors.WaitCursor

        For i As Integer = 0 To oCleGchi.dttAsatDate.Rows.Count - 1
          AttivitNuovo()
          ' AttivitNuovo appends the new activity, so the last row of ATTIVIT is the one just
          ' created; its code is kept for finding its detail rows.
          With dsGchi.Tables("ATTIVIT").Rows(dsGchi.Tables("ATTIVIT").Rows.Count - 1)
            lCodattp = NTSCInt(!ap_codattp)
            !ap_dataprev = NTSCStr(oCleGchi.dttAsatDate.Rows(i)!data)
            !ap_oraprev = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!oriniz)
            !xx_oraprev = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!oriniz)
            ' An operator of zero leaves whatever AttivitNuovo put in ap_opinc.
            If oCleGchi.lAsatOpinc <> 0 Then !ap_opinc = oCleGchi.lAsatOpinc
          End With
          oCleGchi.AttivitSalva(False)
          ImpostaAttprevcCorrente()

          '-----------------------------------------------------------------------------------------
          'ATTIVITD
          '-----------------------------------------------------------------------------------------
          dtrT = dsGchi.Tables("ATTIVITD").Select("apd_codattp = " & lCodattp & " AND apd_tiporiga = 'O'")
          ' Takes only the first 'O' row for this activity; if Select finds none, the index throws
          ' and the Catch handles it. Example: qtaore 2.5 and apd_prezzo 40 give apd_valore 100.
          With dtrT(0)
            !xx_quant = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
            !apd_quant = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
            !apd_valore = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzo)
            ' Billed fields are filled only when there are hours and no billed quantity yet, so a
            ' billed quantity already present is kept.
            If NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) <> 0 And NTSCDec(!apd_quantfa) = 0 Then
              Select Case NTSCStr(!apd_tipoadde)
                ' "P" and "Q" rows bill the same hours, with the billed value rounded to the
                ' decimals returned by oMenu.TrovaNdec(0).
                Case "P", "Q"
                  !xx_quantfa = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
                  !apd_quantfa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
                  !apd_valorefa = ArrDbl(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzofa), oMenu.TrovaNdec(0))
                Case "R"
                  ' For "R" rows nnp_fattantic picks the case: empty sets only apd_valorefa, "S"
                  ' sets only the billed quantity, and any other value sets both; this billed
                  ' value is not rounded.
                  If NTSCStr(dsGchi.Tables("NNCHIAM").Rows(0)!nnp_fattantic) <> "" Then
                    !xx_quantfa = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
                    !apd_quantfa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
                  End If
                  If NTSCStr(dsGchi.Tables("NNCHIAM").Rows(0)!nnp_fattantic) <> "S" Then !apd_valorefa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzofa)
              End Select
            End If
          End With
          ' AcceptChanges marks the edited row, then the whole table, as unchanged.
          dtrT(0).AcceptChanges()
          dsGchi.Tables("ATTIVITD").AcceptChanges()

          '-----------------------------------------------------------------------------------------
          'ATTPREVCD
          '-----------------------------------------------------------------------------------------
          dtrT = dsGchi.Tables("ATTPREVCD").Select("apd_codattp = " & lCodattp & " AND apd_tiporiga = 'O'")
          ' The same hour and billing rules as for ATTIVITD are applied to the ATTPREVCD row, so
          ' both detail tables carry the same figures.
          With dtrT(0)
            !xx_quant = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
            !apd_quant = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
            !apd_valore = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzo)
            If NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) <> 0 And NTSCDec(!apd_quantfa) = 0 Then
              Select Case NTSCStr(!apd_tipoadde)
                Case "P", "Q"
                  !xx_quantfa = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
                  !apd_quantfa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
                  !apd_valorefa = ArrDbl(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzofa), oMenu.TrovaNdec(0))
                Case "R"
                  If NTSCStr(dsGchi.Tables("NNCHIAM").Rows(0)!nnp_fattantic) <> "" Then
                    !xx_quantfa = ConvOra100Ora60(NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore))
                    !apd_quantfa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore)
                  End If
                  If NTSCStr(dsGchi.Tables("NNCHIAM").Rows(0)!nnp_fattantic) <> "S" Then !apd_valorefa = NTSCDec(oCleGchi.dttAsatDate.Rows(i)!qtaore) * NTSCDec(!apd_prezzofa)
              End Select
            End If
          End With
          dtrT(0).AcceptChanges()
          dsGchi.Tables("ATTPREVCD").AcceptChanges()
        Next
        ' Each AttivitNuovo above stored the activity before it: the last one's hours are stored here.
        oCleGchi.AttivitSalva(False)

        SetStato1()
        Me.Cursor = Cursors.Default
        oApp.MsgBoxInfo(oApp.Tr(Me, 130701140407445632, "Creazione automatica Attività da svolgere da calendario, effettuata."))
        Return True
      Catch ex As Exception
        ' The cursor is reset before GestError shows the error; Finally resets it again on every
        ' path.
        Me.Cursor = Cursors.Default
        strErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
      End Try
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Function

#End Region

#End Region

#Region " Controlli"

#Region " Dichiarazioni "

  '-----------------------------------------------------------------------------------------
  'ATTIVIT
  '-----------------------------------------------------------------------------------------

  '-----------------------------------------------------------------------------------------
  'ATTIVITD
  '-----------------------------------------------------------------------------------------

#End Region

#Region " Controlli utente "


#End Region

#End Region

End Class
