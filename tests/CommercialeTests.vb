' The commercial jobs of FRMCSGCHI (offers, open offers, contract, lead card, lead from a serial, invoicing),
' started through the program's start on call 1 of lead 7, with its planned activity 1.
Public Class CommercialeTests
    Implements IDisposable

    ''' <summary>
    ''' The test environment that the constructor seeds and that every test reads and writes; xUnit
    ''' creates a new class instance per test, so each test starts from the same seeded rows.
    ''' </summary>
    Private ReadOnly amb As New Ambiente
    ''' <summary>
    ''' Collects the text that the program emits; tests search msg.Testo for markers such as
    ''' [RUNCHILD], [ZOOM] and message texts.
    ''' </summary>
    Private ReadOnly msg As New Messaggi

    Public Sub New()
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " &
                   "VALUES (@p0, 1, 7, '2026-12-10 09:00:00', 'Stampante rotta', 1, 'A', 1)", Ambiente.DITTA)
        ' Activity 1 is the only planned activity unless a test adds more, so the grid of planned
        ' activities starts with this row at index 0.
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_oggetto, ap_codtaco, ap_opinc) " &
                   "VALUES (@p0, 1, 1, '2026-12-11 00:00:00', 'Sostituzione toner', 1, 1)", Ambiente.DITTA)
    End Sub

    ''' <summary>
    ''' Disposes the message collector before the environment.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        msg.Dispose()
        amb.Dispose()
    End Sub

    ''' <summary>
    ''' Starts FRMCSGCHI through the program's start with the parameter "APRI;1", which opens the
    ''' seeded call 1.
    ''' </summary>
    Private Function Apri() As FRMCSGCHI
        Return amb.Avvia(Of FRMCSGCHI)("/param:APRI;1")
    End Function

    Private Sub Offerta(ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumord As Integer, ByVal lLead As Integer, Optional ByVal strEvasa As String = "N")
        amb.Esegui("INSERT INTO testoff (codditt, td_anno, td_serie, td_numord, td_vers, td_codlead, td_flevas) VALUES (@p0, @p1, @p2, @p3, 1, @p4, @p5)",
                   Ambiente.DITTA, nAnno, strSerie, lNumord, lLead, strEvasa)
    End Sub

    <Fact>
    Public Sub OffertaDaChiamata_ChiedeAnnoSerie_SalvaLOffertaELegaLAttivita()
        ' The number is the next one of the year and series.
        Offerta(Date.Today.Year, "B", 4, 8)
        ' Series C number 9 and last year's series B number 20 must not count, so the next number
        ' for this year's series B is 4 + 1 = 5.
        Offerta(Date.Today.Year, "C", 9, 8)
        Offerta(Date.Today.Year - 1, "B", 20, 8)
        Dim frm As FRMCSGCHI = Apri()
        ' Registers how the FRMCSNUOF dialog is answered when the job shows it: series "B", then
        ' OK.
        amb.AlDialogo(Of FRMCSNUOF)(Sub(f)
                                       f.edSerie.Text = "B"
                                       f.cmdOk.PerformClick()
                                   End Sub)
        ' The toolbar handler is called directly with no event arguments.
        frm.tlbOffertaDaChiamata_ItemClick(frm, Nothing)
        ' The new offer is number 5 of this year's series B, and it carries call 1 and the call's
        ' lead 7.
        Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM testoff WHERE codditt = @p0 AND td_anno = @p1 AND td_serie = 'B' AND td_numord = 5 AND td_codchia = 1 AND td_codlead = 7",
                                    Ambiente.DITTA, Date.Today.Year))
        ' Three seeded offers plus the new one give 4.
        Assert.Equal(4L, amb.Valore("SELECT COUNT(*) FROM testoff"))
        Assert.Equal(Date.Today, CDate(amb.Valore("SELECT td_datord FROM testoff WHERE td_numord = 5")))
        ' A movoff row ties offer B/5 to planned activity 1.
        Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM movoff WHERE mo_numord = 5 AND mo_serie = 'B' AND mo_codattp = 1"))
        ' The activity is marked confirmed both in the database and in the form's own dataset row.
        Assert.Equal("S", amb.Valore("SELECT ap_conferm FROM attprevc WHERE ap_codattp = 1"))
        Assert.Equal("S", frm.dsGchi.Tables("ATTPREVC").Rows(0)("ap_conferm"))
        Assert.Contains("[RUNCHILD] BSCRGSOF CLSCRGSOF", msg.Testo)
        ' The child program receives year, series, the number padded to nine digits and the
        ' version padded to nine digits.
        Assert.Contains("param='APRI;" & Date.Today.Year & ";B;000000005;000000001;'", msg.Testo)
    End Sub

    <Fact>
    Public Sub AgganciaOfferta_LegaLOffertaDelLeadAllAttivitaEPoiLaApre()
        ' Only offer 5 belongs to the call's lead 7, so the zoom lists a single row; offer 6
        ' belongs to lead 8.
        Offerta(2026, " ", 5, 7)
        Offerta(2026, " ", 6, 8)
        Dim frm As FRMCSGCHI = Apri()
        ' The zoom picks row 0 from Scelte, and the following confirmation is answered Yes from
        ' Risposte; both queues are consumed in the order the job asks.
        amb.Scelte.Enqueue(0)
        amb.Risposte.Enqueue(DialogResult.Yes)
        frm.tlbRecordAggancia_ItemClick(frm, Nothing)
        ' The zoom marker shows the row count and the chosen index.
        Assert.Contains("[ZOOM] ZOOMTESTOFF (1 rows) -> 0", msg.Testo)
        Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM testoff WHERE td_numord = 5 AND td_codattp = 1 AND td_codchia = 1"))
        Assert.Equal("S", amb.Valore("SELECT ap_conferm FROM attprevc WHERE ap_codattp = 1"))
        Assert.Equal("S", frm.dsGchi.Tables("ATTPREVC").Rows(0)("ap_conferm"))
        ' Opening the linked offer passes its blank series " " as it stands in the parameter.
        frm.tlbRecordApriOfferta_ItemClick(frm, Nothing)
        Assert.Contains("[RUNCHILD] BSCRGSOF CLSCRGSOF '' ditta=PROVA dll=Gestione Offerte param='APRI;2026; ;000000005;000000001;'", msg.Testo)
    End Sub

    <Fact>
    Public Sub CambioLead_AbilitaOfferteAperteSoloConOfferteNonEvase()
        amb.Esegui("INSERT INTO leads (codditt, le_codlead, le_descr1) VALUES (@p0, 8, 'Cliente Otto')", Ambiente.DITTA)
        ' Lead 7's only offer is already evaded ('S'), while lead 8 has an offer not yet evaded.
        Offerta(2026, " ", 1, 7, "S")
        Offerta(2026, " ", 2, 8)
        Dim frm As FRMCSGCHI = Apri()
        ' With lead 7 on the call, the open-offers button starts disabled.
        Assert.False(frm.cmdOfferteAperte.Enabled)
        ' Setting the lead field's database text writes lead 8 into the call row and re-evaluates
        ' the button.
        Ctl(Of NTSTextBoxNum)(frm, "edOp_codlead").NTSTextDB = "8"
        Assert.Equal(8, CInt(frm.dsGchi.Tables("NNCHIAM").Rows(0)("op_codlead")))
        Assert.True(frm.cmdOfferteAperte.Enabled)
        frm.cmdOfferteAperte.PerformClick()
        Assert.Contains("[RUNCHILD] BSCSGSER CLSCSGSER", msg.Testo)
        ' The open-offers child receives the new lead code.
        Assert.Contains("param='OFFERTEAPERTE;8'", msg.Testo)
    End Sub

    <Fact>
    Public Sub DatiContratto_MostraFRMCSDACOConContrattoTipoESla()
        ' SLA 4, contract type 2 linked to SLA 4 with its note, and contract 3 of type 'I' with
        ' status 'S' that the dialog must show as words.
        amb.Esegui("INSERT INTO tabtsla (codditt, tb_codtsla, tb_destsla) VALUES (@p0, 4, 'Intervento in 8 ore')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabnntc (codditt, tb_codnntc, tb_desnntc, tb_codtsla, tb_nntcnote) VALUES (@p0, 2, 'Full service', 4, 'Ricambi inclusi')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nncontras (codditt, nnc_numcontr, nnc_codnntc, nnc_tipocon, nnc_status, nnc_note) VALUES (@p0, 3, 2, 'I', 'S', 'Nota contratto')", Ambiente.DITTA)
        ' Contract 3 has two renewals; the dialog is expected to show the last-invoice date of
        ' renewal 2 (2026-06-30), not of renewal 1.
        amb.Esegui("INSERT INTO nnrinnovi (codditt, nnr_numcontr, nnr_progr, nnr_datascad, nnr_dtfcultf) VALUES (@p0, 3, 1, '2025-12-31 00:00:00', '2025-06-30 00:00:00')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnrinnovi (codditt, nnr_numcontr, nnr_progr, nnr_datascad, nnr_dtfcultf) VALUES (@p0, 3, 2, '2026-12-31 00:00:00', '2026-06-30 00:00:00')", Ambiente.DITTA)
        ' No WHERE clause is needed because only call 1 exists.
        amb.Esegui("UPDATE nnchiam SET op_numcontr = 3")
        Dim frm As FRMCSGCHI = Apri()
        ' The values seen in the dialog are captured inside the handler, before OK closes it.
        Dim aVisti() As String = Nothing
        amb.AlDialogo(Of FRMCSDACO)(Sub(f)
                                       aVisti = {f.lbDescr.Text, f.edCodnntc.Text, f.lbXx_codnntc.Text, f.edCodtsla.Text, f.lbXx_codtsla.Text,
                                                 f.edNntcnote.Text, f.edTipocon.Text, f.edStatus.Text, f.edNote.Text, f.edDtfcultf.Text}
                                       f.cmdOk.PerformClick()
                                   End Sub)
        ' The first pick, with contract 3 on the call, shows FRMCSDACO and fills aVisti.
        frm.tlbDatiContratto_ItemClick(frm, Nothing)
        Assert.NotNull(aVisti)
        ' The number erased, and the menu item picked while the field still has the focus.
        Dim edNumcontr As TextBox = Membro(frm, "edOp_numcontr")
        edNumcontr.Focus()
        edNumcontr.SelectAll()
        edNumcontr.SelectedText = ""
        ' With the field emptied but not yet validated, the pick is refused with a message; the
        ' assertions below still check what the first showing captured.
        frm.tlbDatiContratto_ItemClick(frm, Nothing)
        Assert.Contains("Indicare un numero di contratto valido", msg.Testo)
        Assert.EndsWith("N° 3", aVisti(0))
        ' Type 'I' is expected as "Integrativo" and status 'S' as "Sospeso", each next to the
        ' codes and descriptions of the contract type and the SLA.
        Assert.Equal({"2", "Full service", "4", "Intervento in 8 ore", "Ricambi inclusi", "Integrativo", "Sospeso", "Nota contratto"}, aVisti.Skip(1).Take(8).ToArray)
        ' The date field reads 2026-06-30, which comes from the renewal with the higher
        ' progressive.
        Assert.Equal(New Date(2026, 6, 30), CDate(aVisti(9)))
    End Sub

    <Fact>
    Public Sub DatiLead_MostraFRMCSVDLEConLaSchedaDelLead()
        ' Account 1001 and the address, phone, email and account of lead 7 are what the lead card
        ' must show.
        amb.Esegui("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@p0, 1001, 'Sette Srl')", Ambiente.DITTA)
        amb.Esegui("UPDATE leads SET le_indir = 'Via Roma 1', le_citta = 'Torino', le_telef = '011 123', le_email = 'info@sette.it', le_conto = 1001 WHERE le_codlead = 7")
        Dim frm As FRMCSGCHI = Apri()
        Dim aVisti() As String = Nothing
        amb.AlDialogo(Of FRMCSVDLE)(Sub(f)
                                       aVisti = {f.lbDescr.Text, f.edIndir.Text, f.edCitta.Text, f.edTelef.Text, f.edEmail.Text, f.edConto.Text, f.lbXxConto.Text}
                                       f.cmdProcedi.PerformClick()
                                   End Sub)
        ' The button handler is called directly; the dialog handler captures the fields and then
        ' closes it with cmdProcedi.
        frm.cmdDatiLead_Click(frm, EventArgs.Empty)
        Assert.NotNull(aVisti)
        Assert.EndsWith("7' - Cliente Sette", aVisti(0))
        ' The label after the account code shows the account's description from anagra.
        Assert.Equal({"Via Roma 1", "Torino", "011 123", "info@sette.it", "1001", "Sette Srl"}, aVisti.Skip(1).ToArray)
    End Sub

    <Fact>
    Public Sub RicercaLeadDaMatricola_AssegnaLeadArticoloEMatricolaAllaChiamata()
        amb.Esegui("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@p0, 1001, 'Sette Srl')", Ambiente.DITTA)
        ' The serial sits at destination 2, which has no lead of its own: the account's lead without destination (9) is taken.
        amb.Esegui("INSERT INTO leads (codditt, le_codlead, le_descr1, le_conto, le_coddest) VALUES (@p0, 8, 'Otto', 1001, 5)", Ambiente.DITTA)
        amb.Esegui("INSERT INTO leads (codditt, le_codlead, le_descr1, le_conto) VALUES (@p0, 9, 'Nove', 1001)", Ambiente.DITTA)
        amb.Esegui("INSERT INTO artico (codditt, ar_codart, ar_descr) VALUES (@p0, 'STAMP', 'Stampante')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnmatrics (codditt, rl_codart, rl_matric, rl_conto, rl_coddest) VALUES (@p0, 'STAMP', 'MX-100', 1001, 2)", Ambiente.DITTA)
        ' The call starts with no lead (0), so the lead must come from the serial.
        amb.Esegui("UPDATE nnchiam SET op_codlead = 0")
        Dim frm As FRMCSGCHI = Apri()
        ' The answer queued here is the serial typed into the job's input prompt.
        amb.Risposte.Enqueue("MX-100")
        frm.tlbRecordRicercaLeadApp_ItemClick(frm, Nothing)
        Dim r As DataRow = frm.dsGchi.Tables("NNCHIAM").Rows(0)
        ' The call row receives lead 9, the serial's article and the serial in op_matric1.
        Assert.Equal({"9", "STAMP", "MX-100"}, {CStr(r("op_codlead")), CStr(r("op_codart")), CStr(r("op_matric1"))})
    End Sub

    <Fact>
    Public Sub FatturaChiamata_PassaLeScelteDiFRMCSFATTAllaFatturazione()
        ' Activity 1 is executed and has one executed, unbilled activity, and the call is flagged
        ' op_arrmat 'S'; no spare parts are seeded.
        amb.Esegui("UPDATE attprevc SET ap_flevas = 'S'")
        amb.Esegui("INSERT INTO attconsc (codditt, ac_codattc, ac_codattp, ac_codchia, ac_dataesec, ac_opinc) VALUES (@p0, 1, 1, 1, '2026-12-11 00:00:00', 1)", Ambiente.DITTA)
        amb.Esegui("UPDATE nnchiam SET op_arrmat = 'S'")
        Dim frm As FRMCSGCHI = Apri()
        Dim aProposta() As Boolean = Nothing
        amb.AlDialogo(Of FRMCSNUOS)(Sub(f)
                                       ' The series is typed in lower case; the parameters below
                                       ' carry it as "F".
                                       f.edSerie.Text = "f"
                                       f.cmdOk.PerformClick()
                                   End Sub)
        amb.AlDialogo(Of FRMCSFATT)(Sub(f)
                                       ' Captures the proposed choices before the user changes
                                       ' anything: expected are material return on, executed
                                       ' activities on, and spare parts off and disabled.
                                       aProposta = {f.ckRestMateriale.Checked, f.ckFatturaAttconsc.Checked, f.ckFatturaNnricambi.Checked, f.ckFatturaNnricambi.Enabled}
                                       ' The user turns off the material return before OK, and the
                                       ' choices reach the invoicing child through its strParam.
                                       f.ckRestMateriale.Checked = False
                                       f.cmdOk.PerformClick()
                                   End Sub)
        frm.tlbFatturaChiamata_ItemClick(frm, Nothing)
        Assert.Equal({True, True, False, False}, aProposta)
        Assert.Contains("[RUNCHILD] BSCSFICH CLSCSFICH", msg.Testo)
        ' BSCSFICH receives the document type A, the year, series F, call 1 and the choices as
        ' flags.
        Assert.Contains("cldp(nomprog=BNCSGCHI strParam='NUOV;A;" & Date.Today.Year & ";F;1;N;S;N'", msg.Testo)
        ' Then the created document, number 1 padded to nine digits, is opened in document
        ' management.
        Assert.Contains("[RUNCHILD] BSVEBOLL CLSVEBOLL 'Gestione Documenti' ditta=PROVA dll= param='APRI;A;" & Date.Today.Year & ";F;000000001;'", msg.Testo)
    End Sub

    ' Rules

    <Fact>
    Public Sub Offerta_AttivitaEseguitaEsclusaERifiutata()
        ' A second planned activity 2 on call 1, already executed ('S').
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_oggetto, ap_codtaco, ap_opinc, ap_flevas) " &
                   "VALUES (@p0, 2, 1, '2026-12-09 00:00:00', 'Diagnosi', 1, 1, 'S')", Ambiente.DITTA)
        Dim frm As FRMCSGCHI = Apri()
        Dim tAtt As DataTable = frm.dsGchi.Tables("ATTPREVC")
        ' Focuses the grid row of activity 2, found by its index in the ATTPREVC table.
        frm.grvVisAttprevc.FocusedRowHandle = tAtt.Rows.IndexOf(tAtt.Select("ap_codattp = 2")(0))
        ' The record-level offer on an executed activity stops with the message, and no offer is
        ' written.
        frm.tlbRecordOffertaDaChiamata_ItemClick(frm, Nothing)
        Assert.Contains("risulta eseguita", msg.Testo)
        Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM testoff"))
        ' The call-level offer is accepted with the dialog's default series.
        amb.AlDialogo(Of FRMCSNUOF)(Sub(f) f.cmdOk.PerformClick())
        frm.tlbOffertaDaChiamata_ItemClick(frm, Nothing)
        Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM movoff WHERE mo_codattp = 1"))
        ' Only activity 1 gets an offer row; the executed activity 2 is left out and stays
        ' unconfirmed ('N').
        Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM movoff WHERE mo_codattp <> 1"))
        Assert.Equal("N", amb.Valore("SELECT ap_conferm FROM attprevc WHERE ap_codattp = 2"))
    End Sub
    <Fact>
    Public Sub FatturaChiamata_NullaDaFatturare_SiFermaPrimaDeiDialoghi()
        ' Everything is already billed: the executed activity is 'S', and the call has material
        ' flags 'S' with one spare part.
        amb.Esegui("UPDATE attprevc SET ap_flevas = 'S'")
        amb.Esegui("INSERT INTO attconsc (codditt, ac_codattc, ac_codattp, ac_codchia, ac_dataesec, ac_opinc, ac_fatturato) VALUES (@p0, 1, 1, 1, '2026-12-11 00:00:00', 1, 'S')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnricambi (codditt, ri_codrica, ri_codchia, ri_codattp, ri_codart, ri_quant, ri_tipoadde) VALUES (@p0, 1, 1, 1, 'TONER', 1, 'G')", Ambiente.DITTA)
        amb.Esegui("UPDATE nnchiam SET op_arrmat = 'S', op_restmat = 'S'")
        Dim frm As FRMCSGCHI = Apri()
        ' Checks that the spare part was loaded, so the stop below is not caused by an empty
        ' table.
        Assert.Equal(1, frm.dsGchi.Tables("RICAMBI").Rows.Count)
        Dim bChiesto As Boolean = False
        ' If the job reached the series dialog, bChiesto would turn True and the dialog would be
        ' cancelled.
        amb.AlDialogo(Of FRMCSNUOS)(Sub(f)
                                       bChiesto = True
                                       f.cmdAnnulla.PerformClick()
                                   End Sub)
        frm.tlbFatturaChiamata_ItemClick(frm, Nothing)
        Assert.Contains("Non c'è nulla da fatturare", msg.Testo)
        Assert.False(bChiesto)
        ' No invoicing child is started.
        Assert.DoesNotContain("BSCSFICH", msg.Testo)
    End Sub
End Class
