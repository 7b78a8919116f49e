' FRMCSGCH2 "Chiusura veloce chiamate" started through the program's start, driven through its own handlers.
Public Class FRMCSGCH2Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance has its own environment; Avvia seeds it and starts the form.
    ''' </summary>
    Private ReadOnly amb As New Ambiente

    Public Sub Dispose() Implements IDisposable.Dispose
        amb.Dispose()
    End Sub

    ' Two open calls of the operator (code 1): call 1 "alta" with activity 10, call 2 "bassa" with activities 20 and 21.
    Private Function Avvia(Optional ByVal bChiamate As Boolean = True) As FRMCSGCH2
        ' Call type 1 and article TONER are seeded even without calls, because the spare-part
        ' tests use TONER.
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES (@p0, 'TONER', 'Toner nero', 'NR')", Ambiente.DITTA)
        If bChiamate Then
            ' Each array holds call number, priority, subject and note: call 1 has priority 2 and
            ' a note, and call 2 has priority 0.5 and an empty note.
            For Each a As Object() In {New Object() {1, 2, "Stampante rotta", "Portare toner"}, New Object() {2, 0.5, "PC lento", ""}}
                amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc, op_note) " &
                           "VALUES (@p0, @p1, 7, @p2, '2026-12-10 09:00:00', @p3, 1, 'A', 1, @p4)", Ambiente.DITTA, a(0), a(1), a(2), a(3))
            Next
            ' Each array holds activity, call and subject; the note is "Nota " plus the subject,
            ' so activity 20 gets "Nota Verifica".
            For Each a As Object() In {New Object() {10, 1, "Sostituzione"}, New Object() {20, 2, "Verifica"}, New Object() {21, 2, "Pulizia"}}
                amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_oraprev, ap_codtchi, ap_oggetto, ap_opinc, ap_note) " &
                           "VALUES (@p0, @p1, @p2, '2026-12-14 00:00:00', 9.5, 1, @p3, 1, @p4)", Ambiente.DITTA, a(0), a(1), a(2), "Nota " & CStr(a(2)))
                ' Each activity has one detail row of type 'O'/'P' with quantity 1.5 and price 30,
                ' which is the starting point for the hours and for a restore.
                amb.Esegui("INSERT INTO attprevcd (codditt, apd_codattp, apd_riga, apd_tiporiga, apd_tipoadde, apd_quant, apd_prezzo) " &
                           "VALUES (@p0, @p1, 1, 'O', 'P', 1.5, 30)", Ambiente.DITTA, a(0))
            Next
        End If
        ' Starts FRMCSGCH2 with no parameter.
        Return amb.Avvia(Of FRMCSGCH2)()
    End Function

    ''' <summary>
    ''' Answers the FRMCSASST status dialog with the given status, then OK; it must be registered
    ''' before the button that shows the dialog.
    ''' </summary>
    Private Sub Status(ByVal strStatus As String)
        amb.AlDialogo(Of FRMCSASST)(Sub(f)
                                        f.cbStatus.SelectedValue = strStatus
                                        f.cmdOk.PerformClick()
                                    End Sub)
    End Sub

    ''' <summary>
    ''' Answers the FRMCSNUOS dialog with the given document type, then OK.
    ''' </summary>
    Private Sub Nuos(ByVal strTipork As String)
        amb.AlDialogo(Of FRMCSNUOS)(Sub(f)
                                        f.cbTipork.SelectedValue = strTipork
                                        f.cmdOk.PerformClick()
                                    End Sub)
    End Sub

    Private Shared Sub Evadi(ByVal frm As FRMCSGCH2, ByVal lCodchia As Integer)
        ' Focuses the call's row by its index in NNCHIAM; Select(...)(0) fails if the call is not
        ' listed.
        frm.grvChia.FocusedRowHandle = frm.dsChia.Tables("NNCHIAM").Rows.IndexOf(frm.dsChia.Tables("NNCHIAM").Select("op_codchia = " & lCodchia)(0))
        frm.cmdEvadiChiamata.PerformClick()
    End Sub

    ' Call 1 up to the spare parts, with the hours worked (1h30') and the executed note typed.
    Private Shared Sub FinoAiRicambi(ByVal frm As FRMCSGCH2)
        Evadi(frm, 1)
        ' 1.3 is typed as hours.minutes, 1h30'; the saved detail quantity reads 1.5.
        frm.grvAttconscd.SetRowCellValue(0, "xxx_quant", 1.3D)
        frm.edAttconscNote.Text = "Sostituito il fusore"
        frm.cmdRicambi.PerformClick()
    End Sub

    ' A part row entered through the row toolbar and saved.
    Private Shared Sub NuovoRicambio(ByVal frm As FRMCSGCH2, ByVal dQuant As Decimal)
        ' Adds a row through the row toolbar, fills article TONER and the quantity on the focused
        ' row, and saves it with the same toolbar.
        frm.tlbRecordNuovo_ItemClick(frm, Nothing)
        Dim dtr As DataRow = frm.grvNnricambi.NTSGetCurrentDataRow()
        dtr!ri_codart = "TONER"
        dtr!ri_quant = dQuant
        frm.tlbRecordSalva_ItemClick(frm, Nothing)
    End Sub

    Private Function Chiamate(ByVal frm As FRMCSGCH2) As Integer()
        ' Call numbers in the order of the NNCHIAM table rows, which is the order compared in
        ' assertions.
        Return frm.dsChia.Tables("NNCHIAM").Rows.Cast(Of DataRow).Select(Function(r) CInt(r!op_codchia)).ToArray
    End Function

    Private Function Db(ByVal strSql As String, ByVal ParamArray args() As Object) As String
        ' Convert.ToString turns a NULL result into "", which the assertions on closing dates rely
        ' on.
        Return Convert.ToString(amb.Valore(strSql, args))
    End Function

    ' ---- Jobs ----

    <Fact>
    Public Sub Avvio_ElencaLeChiamateDellOperatoreColorateSecondoPriorita()
        ' Not listed: a closed call (3), another operator's (4), another company's; listed: another operator's call
        ' with an activity of this one still to do (5).
        amb.Esegui("INSERT INTO organig (codditt, og_codorga, og_descont, og_opnome) VALUES (@p0, 2, 'Luigi Verdi', 'luigi')", Ambiente.DITTA)
        ' Each array is passed whole as @p0 to @p3: company, call, status and operator; call 3 is
        ' closed, call 4 belongs to operator 2, the next belongs to company "ALTRA", and call 5
        ' has status 'E' with operator 2.
        For Each a As Object() In {New Object() {Ambiente.DITTA, 3, "C", 1}, New Object() {Ambiente.DITTA, 4, "A", 2}, New Object() {"ALTRA", 1, "A", 1}, New Object() {Ambiente.DITTA, 5, "E", 2}}
            amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " &
                       "VALUES (@p0, @p1, 7, 0, '2026-12-10 09:00:00', 'Altra', 1, @p2, @p3)", a)
        Next
        ' Activity 50 on call 5 is assigned to operator 1 and not executed, which is why call 5 is
        ' listed.
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_opinc, ap_flevas) VALUES (@p0, 50, 5, 1, 'N')", Ambiente.DITTA)
        Dim frm As FRMCSGCH2
        ' The collector covers only the start, so no error message may appear while the list
        ' loads.
        Using msg As New Messaggi
            frm = Avvia()
            Assert.Empty(msg.Errori)
        End Using
        Assert.True(frm.pnTab1.Visible)
        Assert.Equal({1, 2, 5}, Chiamate(frm))
        ' Call 1 with priority 2 is coloured red, and call 2 with priority 0.5 lime green.
        Assert.Equal(CStr(Color.Red.ToArgb), CStr(frm.dsChia.Tables("NNCHIAM").Rows(0)!backcolor_op_prior))
        Assert.Equal(CStr(Color.LimeGreen.ToArgb), CStr(frm.dsChia.Tables("NNCHIAM").Rows(1)!backcolor_op_prior))
    End Sub

    <Fact>
    Public Sub Avvio_SenzaChiamate_MostraIlPannelloNessunaChiamata()
        Dim frm As FRMCSGCH2 = Avvia(False)
        ' With no calls, panel 6 replaces the list panel.
        Assert.True(frm.pnTab6.Visible)
        Assert.False(frm.pnTab1.Visible)
        Assert.Contains("NON ESISTONO CHIAMATE", frm.lbTab6.Text)
    End Sub

    <Fact>
    Public Sub EvadiAttivitaSingola_VaAlDettaglioESalvaLEseguitaConLaNota()
        Dim frm As FRMCSGCH2 = Avvia()
        ' Call 1 has a single activity, so evading goes straight to the detail panel 3.
        Evadi(frm, 1)
        Assert.True(frm.pnTab3.Visible)
        Assert.Equal(10, CInt(frm.dsChia.Tables("ATTIVIT").Rows(0)!ap_codattp))
        Assert.Equal(1, frm.grvAttconscd.RowCount)
        ' Moving on before any hours are typed leaves the form on panel 3.
        frm.cmdRicambi.PerformClick()
        Assert.True(frm.pnTab3.Visible)
        frm.grvAttconscd.SetRowCellValue(0, "xxx_quant", 1.3D)
        frm.edAttconscNote.Text = "Sostituito il fusore"
        frm.cmdRicambi.PerformClick()
        Assert.True(frm.pnTab4.Visible)
        ' Saving marks activity 10 executed, stores the note and converts the 1.3 typed to 1.5.
        Assert.Equal("S", Db("SELECT ap_flevas FROM attprevc WHERE ap_codattp = 10"))
        Assert.Equal("Sostituito il fusore", Db("SELECT ac_note FROM attconsc WHERE ac_codattp = 10"))
        Assert.Equal("1.5", Db("SELECT acd_quant FROM attconscd WHERE acd_codattp = 10"))
    End Sub

    <Fact>
    Public Sub EvadiDaElenco_MostraLeAttivitaDaSvolgereEApreQuellaScelta()
        Dim frm As FRMCSGCH2 = Avvia()
        ' Call 2 has two activities to do, so the list panel 2 shows both, and row 1 opens
        ' activity 21.
        Evadi(frm, 2)
        Assert.True(frm.pnTab2.Visible)
        Assert.Equal(2, frm.grvAttprevc.RowCount)
        frm.grvAttprevc.FocusedRowHandle = 1
        frm.cmdEvadiAttprevc.PerformClick()
        Assert.True(frm.pnTab3.Visible)
        Assert.Equal(21, CInt(frm.dsChia.Tables("ATTIVIT").Rows(0)!ap_codattp))
    End Sub

    <Fact>
    Public Sub AssegnaStatus_ChiusuraTogliLaChiamataDallElencoConDataDiChiusura()
        Dim frm As FRMCSGCH2 = Avvia()
        ' The Yes answers the job's confirmation, and status "C" is chosen in the dialog.
        amb.Risposte.Enqueue(DialogResult.Yes)
        Status("C")
        frm.cmdStatusChiamata.PerformClick()
        Assert.Equal("C", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 1"))
        Assert.NotEqual("", Db("SELECT op_datchiu FROM nnchiam WHERE op_codchia = 1"))
        ' Closing removes call 1 from the list.
        Assert.Equal({2}, Chiamate(frm))
    End Sub

    <Fact>
    Public Sub SalvaEStampa_ChiudeLaChiamataEStampaLAttivitaEseguita()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        ' After the activity of call 1 is saved, printing closes the call and keeps activity 10 as
        ' the one to print.
        amb.Risposte.Enqueue(DialogResult.Yes)
        Status("C")
        frm.cmdStampaChiamata.PerformClick()
        Assert.Equal("C", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 1"))
        Assert.NotEqual("", Db("SELECT op_datchiu FROM nnchiam WHERE op_codchia = 1"))
        Assert.Equal(10, frm.nCodattpPerStampa)
        Assert.True(frm.pnTab1.Visible)
        Assert.Equal({2}, Chiamate(frm))
    End Sub

    <Fact>
    Public Sub ScaricaMateriali_CreaIlDocumentoEMarcaIRicambiScaricati()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        ' Part quantity 2; after selecting all rows, unloading with type B writes a movmag line
        ' with the same quantity.
        NuovoRicambio(frm, 2D)
        frm.cmdSelAll.PerformClick()
        amb.Risposte.Enqueue(DialogResult.Yes)
        Nuos("B")
        frm.cmdScaricaMateriali.PerformClick()
        Assert.Equal("S", Db("SELECT ri_scamat FROM nnricambi WHERE ri_codchia = 1"))
        Assert.Equal("2", Db("SELECT mm_quant FROM movmag WHERE mm_codart = 'TONER' AND mm_tipork = 'B'"))
        ' After unloading, the row is deselected and cancelling the parts is disabled.
        Assert.Equal("N", CStr(frm.dsChia.Tables("RICAMBI").Rows(0)!xx_seleziona))
        Assert.False(frm.cmdAnnullaRicambi.Enabled)
    End Sub

    <Fact>
    Public Sub AddebitaMateriale_CreaIlDocumentoDelClienteEMarcaIRicambiFatturati()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        NuovoRicambio(frm, 1D)
        Dim dtr As DataRow = frm.grvNnricambi.NTSGetCurrentDataRow()
        ' The billed quantity and price (3 and 15) differ from the unloaded quantity 1, so the
        ' customer document can be told apart.
        dtr!ri_quantfa = 3D : dtr!ri_prezzofa = 15D
        dtr!xx_seleziona = "S"
        amb.Risposte.Enqueue(DialogResult.Yes)
        Nuos("A")
        frm.cmdAddebitaMateriali.PerformClick()
        ' The customer's lines carry the billed quantity and price, not the cost side.
        Assert.Equal("TONER:3:15", Db("SELECT group_concat(mm_codart || ':' || mm_quant || ':' || mm_prezzo) FROM movmag WHERE mm_tipork = 'A'"))
        Assert.Equal("S", Db("SELECT ri_fatturato FROM nnricambi WHERE ri_codchia = 1"))
        Assert.Equal("A", Db("SELECT ri_mmtiporkf FROM nnricambi WHERE ri_codchia = 1"))
    End Sub

    <Fact>
    Public Sub SalvaFatturaStampa_FatturaChiudeLaChiamataEStampa()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        amb.Risposte.Enqueue(DialogResult.Yes)
        Nuos("A")
        amb.AlDialogo(Of FRMCSFATT)(Sub(f) f.cmdOk.PerformClick())
        Status("C")
        Dim strOut As String = Uscita(Sub() frm.cmdFatturaChiamata.PerformClick())
        ' The invoicing parameter carries a blank series, because the FRMCSNUOS handler sets only
        ' the type.
        Assert.Contains("strParam='NUOV;A;" & Date.Today.Year & "; ;1;N;S;N'", strOut)
        Assert.Equal("C", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 1"))
        Assert.Equal("S", Db("SELECT ac_fatturato FROM attconsc WHERE ac_codattp = 10"))
        ' The report is selected by company, call 1 and executed activity 10.
        Assert.Contains("selection {nnchiam.codditt} = 'PROVA' And {nnchiam.op_codchia} = 1 And {attconsc.ac_codattp} = 10", strOut)
    End Sub

    <Fact>
    Public Sub NoteERitorna_MostranoLeNoteDellaChiamataEDellAttivita()
        Dim frm As FRMCSGCH2 = Avvia()
        ' Call 1's notes are shown first and Ritorna goes back to the list; the activity notes go
        ' back to the activity list instead.
        frm.cmdNoteChiamata.PerformClick()
        Assert.True(frm.pnTab5.Visible)
        Assert.Equal("Portare toner", frm.edNote.Text)
        frm.cmdRitorna.PerformClick()
        Assert.True(frm.pnTab1.Visible)
        Evadi(frm, 2)
        frm.cmdNoteAttprevc.PerformClick()
        Assert.Equal("Nota Verifica", frm.edNote.Text)
        frm.cmdRitorna.PerformClick()
        Assert.True(frm.pnTab2.Visible)
    End Sub

    <Fact>
    Public Sub AnnullaTutto_TornaAllElencoSenzaRegistrareLAttivita()
        Dim frm As FRMCSGCH2 = Avvia()
        Evadi(frm, 1)
        ' Opening the activity marks the call as changed, so cancelling asks for confirmation, and
        ' No stays on panel 3.
        Assert.True(frm.bChiamataModificata)
        amb.Risposte.Enqueue(DialogResult.No)
        frm.cmdAnnullaAttivita.PerformClick()
        Assert.True(frm.pnTab3.Visible)
        amb.Risposte.Enqueue(DialogResult.Yes)
        frm.cmdAnnullaAttivita.PerformClick()
        Assert.True(frm.pnTab1.Visible)
        Assert.False(frm.bChiamataModificata)
        ' After Yes, neither the executed flag nor any executed activity reaches the database.
        Assert.Equal("N", Db("SELECT ap_flevas FROM attprevc WHERE ap_codattp = 10"))
        Assert.Equal("0", Db("SELECT COUNT(*) FROM attconsc"))
    End Sub

    <Fact>
    Public Sub RipristinaAttivita_RimetteLeQuantitaELaNotaDiPartenza()
        Dim frm As FRMCSGCH2 = Avvia()
        Evadi(frm, 1)
        frm.grvAttconscd.SetRowCellValue(0, "xxx_quant", 2D)
        frm.edAttconscNote.Text = "Da rifare"
        ' The restore confirmation is answered Yes; quantity returns to 0 and the note to the
        ' planned note "Nota Sostituzione".
        amb.Risposte.Enqueue(DialogResult.Yes)
        frm.cmdRpristinaAttconsc.PerformClick()
        Assert.True(frm.pnTab3.Visible)
        Assert.Equal(0D, CDec(frm.dsChia.Tables("ATTIVITD").Rows(0)!acd_quant))
        Assert.Equal("Nota Sostituzione", frm.edAttconscNote.Text)
        ' The in-memory activity row reads 'S' after the restore.
        Assert.Equal("S", CStr(frm.dsChia.Tables("ATTIVIT").Rows(0)!ap_flevas))
    End Sub

    <Fact>
    Public Sub Localizza_ChiedeLaMappaAlProgrammaOspite()
        Dim frm As FRMCSGCH2 = Avvia()
        ' Uscita captures the output of the click, where the request for the map form must appear.
        Dim strOut As String = Uscita(Sub() frm.cmdLocalizzaEx.PerformClick())
        Assert.Contains("FRM__LOCA", strOut)
    End Sub

    ' ---- Rules and error paths ----

    <Fact>
    Public Sub SecondaAttivita_DopoUnoStatusNonDiChiusuraSiApreDirettamenteESiStampaQuella()
        Dim frm As FRMCSGCH2 = Avvia()
        Evadi(frm, 2)
        ' With call 2 on panel 2, the focused row is activity 20.
        frm.cmdEvadiAttprevc.PerformClick()
        frm.grvAttconscd.SetRowCellValue(0, "xxx_quant", 1D)
        frm.cmdRicambi.PerformClick()
        amb.Risposte.Enqueue(DialogResult.Yes)
        ' Status 'E' does not close the call, so both calls stay listed.
        Status("E")
        frm.cmdStampaChiamata.PerformClick()
        Assert.Equal(20, frm.nCodattpPerStampa)
        Assert.Equal({1, 2}, Chiamate(frm))
        ' Only activity 21 remains to do, so evading call 2 now opens it directly on panel 3.
        Evadi(frm, 2)
        Assert.True(frm.pnTab3.Visible)
        Assert.Equal(21, CInt(frm.dsChia.Tables("ATTIVIT").Rows(0)!ap_codattp))
        frm.grvAttconscd.SetRowCellValue(0, "xxx_quant", 2D)
        frm.cmdRicambi.PerformClick()
        amb.Risposte.Enqueue(DialogResult.Yes)
        ' Status 'Z' is expected to remove call 2 from the list and is written to the database.
        Status("Z")
        frm.cmdStampaChiamata.PerformClick()
        Assert.Equal(21, frm.nCodattpPerStampa)
        Assert.Equal("Z", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 2"))
        Assert.Equal({1}, Chiamate(frm))
    End Sub

    <Fact>
    Public Sub Esci_ConModificheChiedeConfermaENoLasciaApertaLaMaschera()
        Dim frm As FRMCSGCH2 = Avvia()
        Evadi(frm, 1)
        ' With changes pending, No keeps the form open and visible, and Yes closes and disposes
        ' it.
        amb.Risposte.Enqueue(DialogResult.No)
        frm.tlbEsci_ItemClick(frm, Nothing)
        Assert.False(frm.IsDisposed)
        Assert.True(frm.Visible)
        amb.Risposte.Enqueue(DialogResult.Yes)
        frm.tlbEsci_ItemClick(frm, Nothing)
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Scarica_SenzaRigheOSenzaSelezioneNonCreaDocumenti()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        ' Unloading with no part rows does nothing; after a row is added and all rows are
        ' deselected, charging does nothing either.
        frm.cmdScaricaMateriali.PerformClick()
        NuovoRicambio(frm, 1D)
        frm.cmdDesAll.PerformClick()
        frm.cmdAddebitaMateriali.PerformClick()
        Assert.Equal("0", Db("SELECT COUNT(*) FROM testmag"))
        ' No document is created in testmag, and cancelling the parts stays enabled.
        Assert.True(frm.cmdAnnullaRicambi.Enabled)
    End Sub

    <Fact>
    Public Sub Ricambi_EntrareNellaQuantitaSelezionaLaRigaEZoomScriveLaMatricola()
        ' STAMP is serial-managed ('S') and has serial SN-42.
        amb.Esegui("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_gestmatr) VALUES (@p0, 'STAMP', 'Stampante', 'S')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnmatrics (codditt, rl_codart, rl_matric) VALUES (@p0, 'STAMP', 'SN-42')", Ambiente.DITTA)
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        NuovoRicambio(frm, 1D)
        frm.grvNnricambi.NTSGetCurrentDataRow()!ri_codart = "STAMP"
        ' Moving focus onto the quantity column selects the row ('S').
        frm.grvNnricambi.FocusedColumn = frm.ri_quant
        Assert.Equal("S", CStr(frm.grvNnricambi.NTSGetCurrentDataRow()!xx_seleziona))
        frm.grNnricambi.Focus()
        frm.grvNnricambi.FocusedColumn = frm.ri_matric
        amb.Scelte.Enqueue(0)
        ' The zoom on the serial column takes row 0 and writes SN-42 into the row.
        frm.tlbZoom_ItemClick(frm, Nothing)
        Assert.Equal("SN-42", CStr(frm.grvNnricambi.NTSGetCurrentDataRow()!ri_matric))
    End Sub

    <Fact>
    Public Sub Fattura_AnnullataNelDialogoNonChiamaLaFatturazione()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        amb.Risposte.Enqueue(DialogResult.Yes)
        Nuos("A")
        ' Cancelling FRMCSFATT stops before BSCSFICH and leaves the form on panel 4.
        amb.AlDialogo(Of FRMCSFATT)(Sub(f) f.cmdAnnulla.PerformClick())
        Dim strOut As String = Uscita(Sub() frm.cmdFatturaChiamata.PerformClick())
        Assert.DoesNotContain("BSCSFICH", strOut)
        Assert.True(frm.pnTab4.Visible)
    End Sub

    <Fact>
    Public Sub Ricambi_RigaScaricataNonSiCancellaERipristinaRimetteIValori()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        NuovoRicambio(frm, 2D)
        frm.grvNnricambi.NTSGetCurrentDataRow()!ri_quant = 5D
        amb.Risposte.Enqueue(DialogResult.Yes)
        ' Restore brings the saved quantity 2 back over the unsaved 5.
        frm.tlbRecordRipristina_ItemClick(frm, Nothing)
        Assert.Equal(2D, CDec(frm.grvNnricambi.NTSGetCurrentDataRow()!ri_quant))
        frm.cmdSelAll.PerformClick()
        amb.Risposte.Enqueue(DialogResult.Yes)
        Nuos("B")
        frm.cmdScaricaMateriali.PerformClick()
        ' An unloaded row cannot be deleted, and no answer is queued for it; the count stays 1.
        frm.tlbRecordCancella_ItemClick(frm, Nothing)
        Assert.Equal("1", Db("SELECT COUNT(*) FROM nnricambi WHERE ri_codchia = 1"))
        ' A new row is saved, making 2 rows, and deleting it with Yes brings the count back to 1.
        NuovoRicambio(frm, 1D)
        amb.Risposte.Enqueue(DialogResult.Yes)
        frm.tlbRecordCancella_ItemClick(frm, Nothing)
        Assert.Equal("1", Db("SELECT COUNT(*) FROM nnricambi WHERE ri_codchia = 1"))
    End Sub

    <Fact>
    Public Sub Chiusura_RicambiSelezionatiNonScaricatiLaBloccano()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        NuovoRicambio(frm, 1D)
        frm.cmdSelAll.PerformClick()
        ' A selected part that is not unloaded blocks closing: the form stays on panel 4 and the
        ' call stays 'A'.
        frm.cmdStampaChiamata.PerformClick()
        Assert.True(frm.pnTab4.Visible)
        Assert.Equal("A", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 1"))
    End Sub

    <Fact>
    Public Sub Chiusura_AnnullataNelloStatusLasciaLaChiamataAperta()
        Dim frm As FRMCSGCH2 = Avvia()
        FinoAiRicambi(frm)
        amb.Risposte.Enqueue(DialogResult.Yes)
        ' Cancelling the status dialog leaves the call open with a NULL closing date, which Db
        ' reads as "".
        amb.AlDialogo(Of FRMCSASST)(Sub(f) f.cmdAnnulla.PerformClick())
        frm.cmdStampaChiamata.PerformClick()
        Assert.True(frm.pnTab4.Visible)
        Assert.Equal("A", Db("SELECT op_status FROM nnchiam WHERE op_codchia = 1"))
        Assert.Equal("", Db("SELECT op_datchiu FROM nnchiam WHERE op_codchia = 1"))
    End Sub
End Class
