''' <summary>Activities of a call (planned / executed, their lines, calendar, printing) through FRMCSGCHI and FRMCSGCH2.</summary>
Public Class AttivitaTests
    Implements IDisposable
    ''' <summary>
    ''' The call number shared by every fixture row and by each "/param:APRI;" launch, so each test
    ''' works on call 5 alone.
    ''' </summary>
    Private Const CHIA As Integer = 5
    ''' <summary>
    ''' Captures the messages the forms would show. Assertions read its Testo, and Dispose releases
    ''' it after each test, since xUnit builds a new instance of the class for every test.
    ''' </summary>
    Private ReadOnly msg As New Messaggi

    Public Sub Dispose() Implements IDisposable.Dispose
        msg.Dispose()
    End Sub

    ' Call 5 of lead 7 for operator 1, call type 1 (labour: cost 20, price 50 an hour), activity type 1.
    Private Function Prepara() As Ambiente
        ' Parameters bind by position: @p0 is always Ambiente.DITTA, the company, and each later
        ' @pN takes the next extra argument in order.
        Dim amb As New Ambiente
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi, tb_costoore, tb_prezzoore, tb_apcodtaco) VALUES (@p0, 1, 'Guasto', 20, 50, 1)", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        ' The call is inserted open (status 'A') with call type 1, so the forms price its labour
        ' from the row above: cost 20 and sale price 50 an hour.
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " & _
                   "VALUES (@p0, @p1, 7, 1, '2026-12-10 09:00:00', 'Stampante rotta', 1, 'A', 1)", Ambiente.DITTA, CHIA)
        Return amb
    End Function

    ' A planned activity of call 5 with a labour line of 2 hours.
    Private Shared Sub AttivitaPrevista(ByVal amb As Ambiente, ByVal lCodattp As Integer, ByVal strNote As String)
        ' The activity date is fixed at 11 December 2026, with call type 1, activity type 1 and
        ' operator 1 matching Prepara; strNote lands in ap_note.
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_codtchi, ap_codtaco, ap_opinc, ap_oggetto, ap_note) " & _
                   "VALUES (@p0, @p1, @p2, '2026-12-11 00:00:00', 1, 1, 1, 'Riparazione', @p3)", Ambiente.DITTA, lCodattp, CHIA, strNote)
        amb.Esegui("INSERT INTO attprevcd (codditt, apd_codattp, apd_riga, apd_tiporiga, apd_tipoadde, apd_quant, apd_prezzo, apd_prezzofa, apd_valore) " & _
                   "VALUES (@p0, @p1, 1, 'O', 'P', 2, 20, 50, 40)", Ambiente.DITTA, lCodattp)
    End Sub

    ''' <summary>
    ''' Index 0 of this tab control holds the list of the call's activities (grvVisAttprevc) and
    ''' index 1 the detail of one activity; moving to 1 loads the focused activity into ATTIVIT and
    ''' ATTIVITD.
    ''' </summary>
    Private Shared Function Pagine(ByVal frm As FRMCSGCHI) As NTSTabControl
        Return Ctl(Of NTSTabControl)(frm, "tsGchi")
    End Function

    ''' <summary>
    ''' Only messages marked "[MSG Error]" fail the test; warnings and questions answered from the
    ''' queue do not.
    ''' </summary>
    Private Sub NessunErrore()
        Assert.DoesNotContain("[MSG Error]", msg.Testo)
    End Sub

    ''' <summary>
    ''' Runs a scalar query through Ambiente.Valore and converts it with CInt, so it also reads
    ''' single codes such as ap_codattp, not only COUNT(*).
    ''' </summary>
    Private Shared Function Conta(ByVal amb As Ambiente, ByVal strSql As String, ByVal ParamArray args() As Object) As Integer
        Return CInt(amb.Valore(strSql, args))
    End Function

    <Fact>
    Public Sub Gchi_NuovaAttivitaConDettaglioEvasa_SiRitrovaRiaprendoLaChiamata()
        Using amb As Ambiente = Prepara()
            ' Launching with "/param:APRI;5" opens the call straight away, without typing its
            ' number.
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            Dim ds As DataSet = frm.oCleGchi.dsShared
            ' The call has no activity yet, so opening the detail tab creates one, with a labour
            ' line taken from the call type.
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            ' the new activity comes with its labour line priced from the call type
            Dim dttD As DataTable = ds.Tables("ATTIVITD")
            Assert.Equal(1, dttD.Rows.Count)
            Assert.Equal("O", dttD.Rows(0)!apd_tiporiga)
            ' xx_quant is the planned quantity in hh.mm form: 1.3 means 1 hour 30 minutes, stored
            ' as 1.5 hours, so the labour value becomes 1.5 × 20 = 30.
            dttD.Rows(0)!xx_quant = 1.3D
            Dim drM As DataRow = dttD.NewRow
            ' A material line ('M') takes its quantity as typed: 3 × 4 gives the 12 asserted after
            ' saving.
            drM!apd_tiporiga = "M"
            drM!apd_quant = 3D
            drM!apd_prezzo = 4D
            dttD.Rows.Add(drM)
            ' Ticking the executed flag comes before the executed quantity is set; DoEvents lets
            ' the UI work queued by the tick run first.
            frm.ckAp_flevas.Checked = True
            Application.DoEvents()
            ' xxx_quant is the executed quantity, again in hh.mm: 1.3 becomes 1.5 hours worth 30.
            ' The material line gets no executed quantity, so the two executed lines together
            ' still sum to 30.
            dttD.Rows(0)!xxx_quant = 1.3D
            ' Each Yes queued on amb.Risposte answers, in order, one question the forms would ask;
            ' here it confirms the save.
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            NessunErrore()

            ' The activity number is assigned only on save, so it is read back through its call.
            Dim lCodattp As Integer = Conta(amb, "SELECT ap_codattp FROM attprevc WHERE ap_codchia = @p0", CHIA)
            Assert.Equal("S", amb.Valore("SELECT ap_flevas FROM attprevc WHERE ap_codattp = @p0", lCodattp))
            Assert.Equal(30.0, CDbl(amb.Valore("SELECT apd_valore FROM attprevcd WHERE apd_codattp = @p0 AND apd_tiporiga = 'O'", lCodattp)))
            Assert.Equal(12.0, CDbl(amb.Valore("SELECT apd_valore FROM attprevcd WHERE apd_codattp = @p0 AND apd_tiporiga = 'M'", lCodattp)))
            ' Ticking the activity as executed produced one executed header, linked to both the
            ' activity and call 5, with one executed line for each planned line.
            Assert.Equal(1, Conta(amb, "SELECT COUNT(*) FROM attconsc WHERE ac_codattp = @p0 AND ac_codchia = @p1", lCodattp, CHIA))
            Assert.Equal(2, Conta(amb, "SELECT COUNT(*) FROM attconscd WHERE acd_codattp = @p0", lCodattp))
            Assert.Equal(30.0, CDbl(amb.Valore("SELECT SUM(acd_valore) FROM attconscd WHERE acd_codattp = @p0", lCodattp)))

            ' A second form reloads everything from the database, proving that the save persisted
            ' and not only the first form's DataSet.
            Dim frm2 As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            ds = frm2.oCleGchi.dsShared
            Assert.Equal(1, ds.Tables("ATTPREVC").Rows.Count)
            Pagine(frm2).SelectedTabPageIndex = 1
            Application.DoEvents()
            Assert.Equal(lCodattp, CInt(ds.Tables("ATTIVIT").Rows(0)!ap_codattp))
            Assert.True(frm2.ckAp_flevas.Checked)
            Assert.Equal(2, ds.Tables("ATTIVITD").Rows.Count)
            Dim drO As DataRow = ds.Tables("ATTIVITD").Select("apd_tiporiga = 'O'")(0)
            ' The 1.5 stored hours come back shown as 1.30 in both the planned and the executed
            ' quantity.
            Assert.Equal(1.3D, CDec(drO!xx_quant))
            Assert.Equal(1.3D, CDec(drO!xxx_quant))
            NessunErrore()
        End Using
    End Sub

    <Fact>
    Public Sub Gchi_CancellaAttivita_LaTogliedalDatabaseEDallaChiamata()
        Using amb As Ambiente = Prepara()
            ' Activity 40 already exists, so the detail tab loads it instead of creating a new
            ' one.
            AttivitaPrevista(amb, 40, "")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRecordCancella_ItemClick(frm, Nothing)
            NessunErrore()
            ' The header and its detail lines are gone, the call's in-memory activity list is
            ' empty, and the form has gone back to the list tab.
            Assert.Equal(0, Conta(amb, "SELECT COUNT(*) FROM attprevc WHERE ap_codattp = 40"))
            Assert.Equal(0, Conta(amb, "SELECT COUNT(*) FROM attprevcd WHERE apd_codattp = 40"))
            Assert.Equal(0, frm.oCleGchi.dsShared.Tables("ATTPREVC").Rows.Count)
            Assert.Equal(0, Pagine(frm).SelectedTabPageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Gchi_AttivitaDaCalendario_UnaPerFasciaLavorativaConLeOre()
        Using amb As Ambiente = Prepara()
            ' calendar 3 of 2026: Saturday and Sunday off, 8.30-12.30 and 14-18; 15/12 a holiday
            amb.Esegui("UPDATE organig SET og_codcal = 3 WHERE og_codorga = 1")
            amb.Esegui("INSERT INTO tabcale (codditt, tb_codcal, tb_anno, tb_giorno6, tb_giorno7, tb_orainizm1, tb_orafinm1, tb_orainizp1, tb_orafinp1) " & _
                       "VALUES (@p0, 3, 2026, 'F', 'F', 8.30, 12.30, 14, 18)", Ambiente.DITTA)
            ' 15 December 2026 is a Tuesday marked 'F' like the weekend days, so only Monday 14
            ' and Wednesday 16 remain in the range.
            amb.Esegui("INSERT INTO calgiorn (codditt, ca_codcal, ca_anno, ca_mese, ca_giorno, ca_tipogio) VALUES (@p0, 3, 2026, 12, 15, 'F')", Ambiente.DITTA)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            ' AlDialogo registers the handler before the click that opens FRMCSASAT; when the
            ' dialog appears it is filled and confirmed. Dates go in through ToShortDateString, so
            ' they follow the current culture's format.
            amb.AlDialogo(Of FRMCSASAT)(Sub(f)
                                             f.edCodcal.Text = "3"
                                             f.edDatini.Text = New Date(2026, 12, 14).ToShortDateString
                                             f.edDatfin.Text = New Date(2026, 12, 16).ToShortDateString
                                             ' This Yes answers the question raised by the
                                             ' dialog's OK, so it is queued before PerformClick.
                                             amb.Risposte.Enqueue(DialogResult.Yes)
                                             f.cmdOk.PerformClick()
                                             ' Closes the dialog only if OK did not already close
                                             ' it, so the handler never leaves a modal form open.
                                             If f.Visible Then f.Close()
                                         End Sub)
            frm.tlbCreaAttivitaDaCalendario_ItemClick(frm, Nothing)
            NessunErrore()
            ' 14 and 16 December, morning and afternoon: four activities of 4 hours on the labour line
            Assert.Equal(4, Conta(amb, "SELECT COUNT(*) FROM attprevc WHERE ap_codchia = @p0", CHIA))
            ' Both bands last 4 hours (12.5 − 8.5 and 18 − 14); two working days times two bands
            ' give the four activities, two on each day.
            Assert.Equal(2, Conta(amb, "SELECT COUNT(*) FROM attprevc WHERE ap_codchia = @p0 AND date(ap_dataprev) = '2026-12-16'", CHIA))
            Assert.Equal(2, Conta(amb, "SELECT COUNT(*) FROM attprevc WHERE ap_codchia = @p0 AND ap_oraprev = 14", CHIA))
            ' 8.30 is half past eight: 8.5 hours
            Assert.Equal(2, Conta(amb, "SELECT COUNT(*) FROM attprevc WHERE ap_codchia = @p0 AND ap_oraprev = 8.5", CHIA))
            ' the last activity made opened before the call is saved keeps its hours
            frm.grvVisAttprevc.FocusedRowHandle = 3
            frm.grVisAttprevc_DoubleClick(frm, EventArgs.Empty)
            Application.DoEvents()
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            ' All four labour lines keep 4 hours and the value 4 × 20 = 80 after the save, the
            ' opened one included.
            Assert.Equal(4, Conta(amb, "SELECT COUNT(*) FROM attprevcd d JOIN attprevc p ON p.ap_codattp = d.apd_codattp WHERE p.ap_codchia = @p0 AND d.apd_tiporiga = 'O' AND d.apd_quant = 4 AND d.apd_valore = 80", CHIA))
            NessunErrore()
        End Using
    End Sub

    <Fact>
    Public Sub Gch2_ChiusuraDopoFattura_RegistraLAttivitaFatturata()
        Using amb As Ambiente = Prepara()
            AttivitaPrevista(amb, 40, "")
            ' FRMCSGCH2 starts without parameters; its buttons are then driven in sequence:
            ' execute the call, set the executed quantity, spare parts, print.
            Dim frm As FRMCSGCH2 = amb.Avvia(Of FRMCSGCH2)()
            frm.cmdEvadiChiamata_Click(frm, Nothing)
            ' The first detail line gets 1 as its executed quantity before the spare-parts step.
            frm.dsChia.Tables("ATTIVITD").Rows(0)!xxx_quant = 1D
            frm.cmdRicambi_Click(frm, Nothing)
            ' Registered after cmdRicambi has returned, so only a dialog opened later, during the
            ' print step, can meet it; status "C" is the closed status asserted below.
            amb.AlDialogo(Of FRMCSASST)(Sub(f)
                                             f.cbStatus.SelectedValue = "C"
                                             f.cmdOk.PerformClick()
                                             If f.Visible Then f.Close()
                                         End Sub)
            ' the path the form takes after the invoicing program made the invoice
            frm.cmdStampaChiamata_Click(frm, Nothing)
            NessunErrore()
            ' The call ends closed, the executed header is marked invoiced ('S'), and the report
            ' selection names both the call and activity 40.
            Assert.Equal("C", amb.Valore("SELECT op_status FROM nnchiam WHERE op_codchia = @p0", CHIA))
            Assert.Equal("S", amb.Valore("SELECT ac_fatturato FROM attconsc WHERE ac_codattp = 40"))
            Assert.Contains("{nnchiam.op_codchia} = " & CHIA & " And {attconsc.ac_codattp} = 40", msg.Testo)
        End Using
    End Sub

    <Fact>
    Public Sub Gchi_Stampa_ChiedeIlTipoEPassaAlReportLaChiamata()
        Using amb As Ambiente = Prepara()
            AttivitaPrevista(amb, 40, "")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            ' Set by the handler, it proves that the print asked for the type through FRMCSTSTA.
            Dim bChiesto As Boolean = False
            amb.AlDialogo(Of FRMCSTSTA)(Sub(f)
                                             bChiesto = True
                                             ' opTipo0 picks the first type; the selection then
                                             ' filters on the company code, call 5 and its planned
                                             ' activity 40.
                                             f.opTipo0.Checked = True
                                             f.cmdOk.PerformClick()
                                         End Sub)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbStampaVideo_ItemClick(frm, Nothing)
            NessunErrore()
            Assert.True(bChiesto)
            Assert.Contains("selection {nnchiam.codditt} = 'PROVA' And {nnchiam.op_codchia} = " & CHIA & " And {attprevc.ap_codattp} = 40", msg.Testo)
        End Using
    End Sub

    ' An executed activity of call 5 with its executed labour line, invoiced (S) or not.
    Private Shared Sub AttivitaEseguita(ByVal amb As Ambiente, ByVal lCodattp As Integer, ByVal lCodattc As Integer, ByVal dValorefa As Decimal, ByVal strFatturato As String)
        AttivitaPrevista(amb, lCodattp, "")
        amb.Esegui("UPDATE attprevc SET ap_flevas = 'S' WHERE ap_codattp = @p0", lCodattp)
        ' ac_fatturato takes strFatturato; "S" is what makes the later save refuse to take the
        ' tick off.
        amb.Esegui("INSERT INTO attconsc (codditt, ac_codattc, ac_codattp, ac_codchia, ac_dataesec, ac_opinc, ac_fatturato) " & _
                   "VALUES (@p0, @p1, @p2, @p3, '2026-12-11 00:00:00', 1, @p4)", Ambiente.DITTA, lCodattc, lCodattp, CHIA, strFatturato)
        amb.Esegui("INSERT INTO attconscd (codditt, acd_codattc, acd_codattp, acd_riga, acd_rigap, acd_tiporiga, acd_quant, acd_valorefa) " & _
                   "VALUES (@p0, @p1, @p2, 1, 1, 'O', 2, @p3)", Ambiente.DITTA, lCodattc, lCodattp, dValorefa)
    End Sub

    <Fact>
    Public Sub Gchi_EseguitaFatturata_RipristinoDopoLaSpuntaTolta_NonPerdeLeRighe()
        Using amb As Ambiente = Prepara()
            ' Activity 40 is invoiced (header 1) and 41 is not (header 2); in the list they are
            ' rows 0 and 1.
            AttivitaEseguita(amb, 40, 1, 100D, "S")
            AttivitaEseguita(amb, 41, 2, 50D, "N")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            ' not invoiced: the tick taken off reaches the database only with Salva, Ripristina puts it back
            frm.grvVisAttprevc.FocusedRowHandle = 1
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            ' Taking the tick off changes only the form: the executed line of header 2 is still in
            ' the database, since no save has run.
            frm.ckAp_flevas.Checked = False
            Application.DoEvents()
            Assert.Equal(1, Conta(amb, "SELECT COUNT(*) FROM attconscd WHERE acd_codattc = 2"))
            amb.Risposte.Enqueue(DialogResult.Yes)
            ' Ripristina, confirmed with Yes, reloads the activity, so the tick comes back.
            frm.tlbRecordRipristina_ItemClick(frm, Nothing)
            Assert.True(frm.ckAp_flevas.Checked)
            ' invoiced: Salva refuses it
            Pagine(frm).SelectedTabPageIndex = 0
            frm.grvVisAttprevc.FocusedRowHandle = 0
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            frm.ckAp_flevas.Checked = False
            Application.DoEvents()
            ' No answer is queued here; the refusal text "risulta fatturata" is asserted right
            ' after.
            frm.tlbRecordSalva_ItemClick(frm, Nothing)
            Assert.Contains("risulta fatturata", msg.Testo)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRecordRipristina_ItemClick(frm, Nothing)
            Assert.True(frm.ckAp_flevas.Checked)
            ' After the refusal and Ripristina, neither the planned line nor the executed line of
            ' activity 40 was deleted.
            Assert.Equal(1, Conta(amb, "SELECT COUNT(*) FROM attprevcd WHERE apd_codattp = 40"))
            Assert.Equal(1, Conta(amb, "SELECT COUNT(*) FROM attconscd WHERE acd_codattc = 1"))
        End Using
    End Sub

    ' Sends a key to the activity's detail grid as if typed there.
    Private Shared Sub Tasto(ByVal dgv As DataGridView, ByVal k As Keys)
        ' OnKeyDown is protected, so it is fetched from Control by reflection; MethodInfo.Invoke
        ' dispatches virtually, so the DataGridView override runs and raises KeyDown to any
        ' handlers the form attached. DoEvents then lets the resulting row changes settle.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New KeyEventArgs(k)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Gchi_RigaNuovaDelDettaglio_SiSalvaConNumeroEValore_VuotaNo()
        Using amb As Ambiente = Prepara()
            AttivitaEseguita(amb, 40, 1, 100D, "N")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            ' grAttivitd is found by name, and its first child DataGridView is the grid that
            ' receives the keys and edits.
            Dim dgv As DataGridView = CType(Membro(frm, "grAttivitd"), Control).Controls.OfType(Of DataGridView)().First
            dgv.Focus()
            ' Down from the last line opens the new-item row; left as it came, it goes again
            Tasto(dgv, Keys.Down)
            Tasto(dgv, Keys.Up)
            Tasto(dgv, Keys.Down)
            ' Each pair is a column name and the text typed into it through the editing control,
            ' as a user would type it.
            For Each a As String() In {New String() {"xx_quant", "3"}, New String() {"apd_prezzo", "12.5"}, New String() {"xxx_quant", "2"},
                                       New String() {"acd_prezzo", "25"}, New String() {"xxx_quantfa", "2"}, New String() {"acd_prezzofa", "45"}}
                dgv.CurrentCell = dgv(dgv.Columns(a(0)).Index, 1)
                dgv.BeginEdit(True)
                dgv.EditingControl.Text = a(1)
                dgv.EndEdit()
            Next
            ' Leaving the row with Up is what writes it; no save button is pressed in this test.
            Tasto(dgv, Keys.Up)
            NessunErrore()
            ' Planned 3 × 12.5 = 37.5; executed 2 × 25 = 50; executed invoiced 2 × 45 = 90.
            Assert.Equal(37.5, CDbl(amb.Valore("SELECT apd_valore FROM attprevcd WHERE apd_codattp = 40 AND apd_riga = 2")))
            ' the executed part keeps what was typed on the line
            Assert.Equal(50.0, CDbl(amb.Valore("SELECT acd_valore FROM attconscd WHERE acd_codattc = 1 AND acd_riga = 2")))
            Assert.Equal(90.0, CDbl(amb.Valore("SELECT acd_valorefa FROM attconscd WHERE acd_codattc = 1 AND acd_riga = 2")))
            Assert.Equal(2, Conta(amb, "SELECT COUNT(*) FROM attprevcd WHERE apd_codattp = 40"))
        End Using
    End Sub

    <Fact>
    Public Sub Gchi_StampaConsuntivo_TotaliDellAttivitaSelezionataNellElenco()
        Using amb As Ambiente = Prepara()
            ' Every tabpecs row points to VAT code 22, whose rate is 22, so the VAT on 50 is 50 ×
            ' 22 / 100 = 11 and the total with VAT is 61.
            amb.Esegui("UPDATE tabpecs SET tb_codiva = 22")
            amb.Esegui("INSERT INTO tabciva (codditt, tb_codciva, tb_aliq) VALUES (@p0, 22, 22)", Ambiente.DITTA)
            AttivitaEseguita(amb, 40, 1, 50D, "N")
            AttivitaEseguita(amb, 41, 2, 100D, "N")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            ' 41 is the activity last opened on tab 2, 40 the one focused in the list
            frm.grvVisAttprevc.FocusedRowHandle = 1
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            Pagine(frm).SelectedTabPageIndex = 0
            frm.grvVisAttprevc.FocusedRowHandle = 0
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbStampaConVideo_ItemClick(frm, Nothing)
            NessunErrore()
            Assert.Contains("{attconsc.ac_codattc} = 1", msg.Testo)
            Assert.Contains("XX_TOTALE = 50.00", msg.Testo)
            Assert.Contains("XX_IVA = 11.00", msg.Testo)
            Assert.Contains("XX_TOTIVA = 61.00", msg.Testo)
        End Using
    End Sub

    <Fact>
    Public Sub Regole_OreEValoriDelDettaglio()
        Using amb As Ambiente = Prepara()
            AttivitaPrevista(amb, 40, "")
            amb.Esegui("INSERT INTO attprevcd (codditt, apd_codattp, apd_riga, apd_tiporiga, apd_quant, apd_prezzo) VALUES (@p0, 40, 2, 'M', 1, 7)", Ambiente.DITTA)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            Pagine(frm).SelectedTabPageIndex = 1
            Application.DoEvents()
            Dim dttD As DataTable = frm.oCleGchi.dsShared.Tables("ATTIVITD")
            Dim drO As DataRow = dttD.Select("apd_riga = 1")(0)
            Dim drM As DataRow = dttD.Select("apd_riga = 2")(0)
            ' labour line: 2 stored hours are shown 2.00; 0.45 typed = 0.75 hours
            Assert.Equal(2D, CDec(drO!xx_quant))
            ' The 0.75 hours take the call type's sale price, giving an invoiced value of 0.75 ×
            ' 50 = 37.5.
            drO!xx_quantfa = 0.45D
            Assert.Equal(0.75D, CDec(drO!apd_quantfa))
            Assert.Equal(37.5D, CDec(drO!apd_valorefa))
            ' stored hours shown in hh.mm, value from the new price
            drO!apd_quant = 1.25D
            Assert.Equal(1.15D, CDec(drO!xx_quant))
            drO!apd_prezzo = 10D
            Assert.Equal(12.5D, CDec(drO!apd_valore))
            ' other lines: quantity as typed
            drM!xx_quant = 0.45D
            Assert.Equal(0.45D, CDec(drM!apd_quant))
            Assert.Equal(3.15D, CDec(drM!apd_valore))
            ' executed line
            drM!xxx_quant = 2D
            drM!acd_prezzo = 1.5D
            Assert.Equal(3D, CDec(drM!acd_valore))
            Assert.True(frm.oCleGchi.bAttivitHasChanges)
        End Using
    End Sub

    <Fact>
    Public Sub Regole_CancellazioneRifiutataSeLAttivitaERiferita()
        Using amb As Ambiente = Prepara()
            ' 40 has a spare part, 41 an offer, 42 is executed
            For lCodattp As Integer = 40 To 42
                AttivitaPrevista(amb, lCodattp, "")
            Next
            ' The material refers to 40 through ri_codattp, the offer to 41 through td_codattp,
            ' and 42 is ticked as executed.
            amb.Esegui("INSERT INTO nnricambi (codditt, ri_codchia, ri_codrica, ri_codattp, ri_codart) VALUES (@p0, @p1, 1, 40, 'A1')", Ambiente.DITTA, CHIA)
            amb.Esegui("INSERT INTO testoff (codditt, td_codattp) VALUES (@p0, 41)", Ambiente.DITTA)
            amb.Esegui("UPDATE attprevc SET ap_flevas = 'S' WHERE ap_codattp = 42")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
            For lCodattp As Integer = 40 To 42
                Pagine(frm).SelectedTabPageIndex = 0
                ' Row handles follow the codes: rows 0, 1 and 2 are activities 40, 41 and 42, as
                ' the assertion inside the loop checks. Switching to tab 0 before each focus
                ' change makes tab 1 reload the activity.
                frm.grvVisAttprevc.FocusedRowHandle = lCodattp - 40
                Pagine(frm).SelectedTabPageIndex = 1
                Application.DoEvents()
                Assert.Equal(lCodattp, CInt(frm.oCleGchi.dsShared.Tables("ATTIVIT").Rows(0)!ap_codattp))
                ' No answer is queued; each attempt ends with its refusal message, and the
                ' confirmation "Cancellare l'intera" never appears.
                frm.tlbRecordCancella_ItemClick(frm, Nothing)
            Next
            Assert.Equal(3, Conta(amb, "SELECT COUNT(*) FROM attprevc"))
            Assert.Contains("All'attività 40 sono collegati dei materiali", msg.Testo)
            Assert.Contains("All'attività 41 è collegata un'offerta", msg.Testo)
            Assert.Contains("L'attività 42 risulta eseguita", msg.Testo)
            Assert.DoesNotContain("Cancellare l'intera", msg.Testo)
            ' the header stays bound after the refusal
            Digita(frm, "edAp_note", "Rifiutata")
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("Rifiutata", amb.Valore("SELECT ap_note FROM attprevc WHERE ap_codattp = 42"))
        End Using
    End Sub
End Class
