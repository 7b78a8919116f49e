' The call itself: FRMCSGCHI new/save/open/change/delete, and the filter list.
Public Class ChiamataTests

    ' Call type 1 proposes activity type 1 with its subject, so saving a new call needs no dialog.
    Private Shared Function NuovoAmbiente() As Ambiente
        ' No call rows are inserted here; each test adds its calls through Chiamata.
        Dim amb As New Ambiente
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi, tb_apcodtaco, tb_apoggetto) VALUES (@p0, 1, 'Guasto', 1, 'Intervento')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        Return amb
    End Function

    ' Calls are dated within the month FRMCSGCHI's filter list shows by default.
    Private Shared ReadOnly dttChiamata As Date = Date.Today.AddDays(-4).AddHours(9)

    ''' <summary>
    ''' Inserts lead 7, priority 1, call type 1. strDitta lets a call belong to another company,
    ''' which checks that numbering is per company.
    ''' </summary>
    Private Shared Sub Chiamata(ByVal amb As Ambiente, ByVal lCod As Integer, ByVal strOgg As String, ByVal strStatus As String, ByVal lOpinc As Integer, Optional ByVal strDitta As String = Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " & _
                   "VALUES (@p0, @p1, 7, 1, @p2, @p3, 1, @p4, @p5)", strDitta, lCod, dttChiamata.ToString("yyyy-MM-dd HH:mm:ss"), strOgg, strStatus, lOpinc)
    End Sub

    ''' <summary>
    ''' The filter list's rows; the form keeps them in step after saves and deletions, as the tests
    ''' assert.
    ''' </summary>
    Private Shared Function Filtri(ByVal frm As FRMCSGCHI) As DataTable
        Return frm.dsFilt.Tables("FILTRI")
    End Function

    <Fact>
    Public Sub NuovaChiamata_Salvata_ProssimoNumeroETrovataNellaListaFiltri()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            ' Company DITTA has call 5 and company ALTRA has call 9, so the new number must be 6
            ' (5 + 1), not 10.
            Chiamata(amb, 5, "Vecchia", "C", 1)
            Chiamata(amb, 9, "Altra ditta", "A", 1, "ALTRA")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            ' New leaves exactly one empty call row to fill in.
            frm.tlbNuovo_ItemClick(frm, Nothing)
            Assert.Equal(1, frm.dsGchi.Tables("NNCHIAM").Rows.Count)
            Digita(frm, "edOp_codlead", "7")
            Digita(frm, "edOp_oggetto", "Stampante rotta")
            Digita(frm, "edOp_codtchi", "1")
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)

            ' The next number of the company (MAX + 1), with the activity proposed by the call type.
            Assert.Equal(3L, amb.Valore("SELECT COUNT(*) FROM nnchiam"))
            Assert.Equal("Stampante rotta", amb.Valore("SELECT op_oggetto FROM nnchiam WHERE codditt = @p0 AND op_codchia = 6 AND op_codlead = 7 AND op_codtchi = 1", Ambiente.DITTA))
            Assert.Equal("Intervento", amb.Valore("SELECT ap_oggetto FROM attprevc WHERE codditt = @p0 AND ap_codchia = 6", Ambiente.DITTA))
            ' The saved call shows in the filter list without reopening the form.
            Assert.Equal(1, Filtri(frm).Select("op_codchia = 6").Length)
            Assert.Empty(msg.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub ChiamataAperta_PerNumero_ModificataESalvata_AggiornaLaRigaSenzaNuovoNumero()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Chiamata(amb, 4, "PC lento", "A", 1)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            ' Opening by number: Digita types 4 into the number field, then Apri loads that call.
            Digita(frm, "edOp_codchia", "4")
            frm.tlbApri_ItemClick(frm, Nothing)
            Assert.Equal("PC lento", frm.dsGchi.Tables("NNCHIAM").Rows(0)!op_oggetto)
            ' xx_codlead holds the lead's description, filled when the call is loaded.
            Assert.Equal("Cliente Sette", frm.dsGchi.Tables("NNCHIAM").Rows(0)!xx_codlead)
            Digita(frm, "edOp_oggetto", "PC molto lento")
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)

            ' Still one row: the save updated call 4 instead of numbering a new one, and the
            ' filter list row shows the new subject.
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM nnchiam"))
            Assert.Equal("PC molto lento", amb.Valore("SELECT op_oggetto FROM nnchiam WHERE op_codchia = 4"))
            Assert.Equal("PC molto lento", Filtri(frm).Select("op_codchia = 4")(0)!op_oggetto)
            Assert.Empty(msg.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub ChiamataAperta_DallaListaFiltri_ECancellata_SparisceDalDatabaseEDallaLista()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Chiamata(amb, 1, "Stampante rotta", "A", 1)
            Chiamata(amb, 2, "PC lento", "A", 1)
            ' Call 2 has one planned activity; call 1 has none.
            amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_oggetto) VALUES (@p0, 1, 2, 'Intervento')", Ambiente.DITTA)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            Dim grv As NTSGridView = Membro(frm, "grvFilt")
            ' The row handle is the position of code 2 in the filter table, whatever order the
            ' list has.
            grv.FocusedRowHandle = Array.IndexOf(Filtri(frm).Rows.Cast(Of DataRow).Select(Function(r) NTSCInt(r!op_codchia)).ToArray, 2)
            ' A double-click with Nothing as event args opens the focused call.
            frm.grFilt_MouseDoubleClick(frm, Nothing)
            Assert.Equal(2, NTSCInt(frm.dsGchi.Tables("NNCHIAM").Rows(0)!op_codchia))
            Assert.Equal(1, frm.dsGchi.Tables("ATTPREVC").Rows.Count)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbCancella_ItemClick(frm, Nothing)

            Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM nnchiam WHERE op_codchia = 2"))
            ' Deleting the call also removed its activity, left call 1 untouched and dropped call
            ' 2 from the filter list.
            Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM attprevc"))
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM nnchiam WHERE op_codchia = 1"))
            Assert.Empty(Filtri(frm).Select("op_codchia = 2"))
            Assert.Empty(msg.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub SalvaEApri_DueVolte_LaPrimaVoltaInserisceLaSecondaAggiornaLaStessaChiamata()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            frm.tlbNuovo_ItemClick(frm, Nothing)
            Digita(frm, "edOp_codlead", "7")
            Digita(frm, "edOp_oggetto", "Stampante rotta")
            Digita(frm, "edOp_codtchi", "1")
            amb.Risposte.Enqueue(DialogResult.Yes)
            ' SalvaApri saves and keeps the call open: after the first click it holds number 1,
            ' both in the row and in oCleGchi.lCodchia.
            frm.tlbSalvaApri_ItemClick(frm, Nothing)
            Assert.Equal(1, NTSCInt(frm.dsGchi.Tables("NNCHIAM").Rows(0)!op_codchia))
            Assert.Equal(1, frm.oCleGchi.lCodchia)
            Digita(frm, "edOp_oggetto", "Stampante guasta")
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalvaApri_ItemClick(frm, Nothing)

            ' The second click updated call 1: still one call, now with the new subject, and still
            ' one activity, so the activity was not proposed again.
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM nnchiam"))
            Assert.Equal("Stampante guasta", amb.Valore("SELECT op_oggetto FROM nnchiam WHERE op_codchia = 1"))
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM attprevc WHERE ap_codchia = 1"))
            Assert.Empty(msg.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub Apri_NumeroInesistente_AvvisaENonApreNessunaChiamata()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Chiamata(amb, 1, "Stampante rotta", "A", 1)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            Digita(frm, "edOp_codchia", "99")
            frm.tlbApri_ItemClick(frm, Nothing)

            Assert.Contains(msg.Errori, Function(m) m.Contains("Non è stata trovata nessuna Chiamata"))
            ' The form stays in edit mode "N" with no call row loaded.
            Assert.Equal("N", frm.oCleGchi.strEditMode)
            Assert.Equal(0, frm.dsGchi.Tables("NNCHIAM").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DataChiamataCancellata_ERifiutataETornaQuellaDiApertura_SalvataggioSenzaOggettoRifiutato()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Chiamata(amb, 1, "Stampante rotta", "A", 1)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            Digita(frm, "edOp_codchia", "1")
            frm.tlbApri_ItemClick(frm, Nothing)
            ' Clearing the date is refused at once, and the row gets back the date it had when the
            ' call was opened.
            Digita(frm, "edOp_datchia", "")
            Assert.Contains(msg.Errori, Function(m) m.Contains("La data della chiamata è obbligatoria"))
            Assert.Equal(dttChiamata, frm.dsGchi.Tables("NNCHIAM").Rows(0)!op_datchia)

            Digita(frm, "edOp_oggetto", "")
            amb.Risposte.Enqueue(DialogResult.Yes)
            ' Yes is queued, but the save stops on the empty subject: the database keeps the old
            ' subject and nStato is still 1.
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Contains(msg.Errori, Function(m) m.Contains("Oggetto chiamata obbligatorio"))
            Assert.Equal("Stampante rotta", amb.Valore("SELECT op_oggetto FROM nnchiam WHERE op_codchia = 1"))
            Assert.Equal(1, frm.oCleGchi.nStato)
        End Using
    End Sub

    <Fact>
    Public Sub ListaFiltri_PerLeadStatusEData_MostraSoloLeChiamateCheCorrispondono()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            amb.Esegui("INSERT INTO leads (codditt, le_codlead, le_descr1) VALUES (@p0, 8, 'Cliente Otto')", Ambiente.DITTA)
            Chiamata(amb, 1, "Aperta del 7", "A", 1)
            Chiamata(amb, 2, "Chiusa del 7", "C", 1)
            Chiamata(amb, 3, "Aperta dell'8", "A", 1)
            Chiamata(amb, 4, "Chiusa prima", "C", 1)
            ' Call 3 moves to lead 8; call 4 moves to ten days before today, six days earlier than
            ' the others.
            amb.Esegui("UPDATE nnchiam SET op_codlead = 8 WHERE op_codchia = 3")
            amb.Esegui("UPDATE nnchiam SET op_datchia = @p0 WHERE op_codchia = 4", dttChiamata.AddDays(-6).ToString("yyyy-MM-dd HH:mm:ss"))
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            ' Distinct and OrderBy make the comparison ignore repeats and row order.
            Dim fCodici As Func(Of Integer()) = Function() Filtri(frm).Rows.Cast(Of DataRow).Select(Function(r) NTSCInt(r!op_codchia)).Distinct.OrderBy(Function(n) n).ToArray
            ' By default: open ("A") calls of the last month.
            Assert.Equal({1, 3}, fCodici())
            ' Lead 7 drops call 3, which belongs to lead 8.
            Digita(frm, "edFiltLead", "7")
            Assert.Equal({1}, fCodici())
            Assert.Equal("Cliente Sette", Filtri(frm).Rows(0)!op_descodlead)
            ' Status C, with lead 7 still set, gives 2 and 4; call 4, ten days old, still falls
            ' inside the default date range.
            Membro(frm, "cbFiltStatus").SelectedValue = "C"
            Application.DoEvents()
            Assert.Equal({2, 4}, fCodici())
            ' A from-date one day before the calls' date drops call 4.
            Digita(frm, "edFiltDataDa", dttChiamata.AddDays(-1).ToShortDateString)
            Assert.Equal({2}, fCodici())
            Assert.Empty(msg.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub NuovaChiamata_PerUnLeadConChiamataAperta_AvvisaMaSalva()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            Chiamata(amb, 3, "PC lento", "A", 1)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            frm.tlbNuovo_ItemClick(frm, Nothing)
            Digita(frm, "edOp_codlead", "7")
            Digita(frm, "edOp_oggetto", "PC rotto")
            Digita(frm, "edOp_codtchi", "1")
            ' The warning names open call 3 of the same lead together with its call type, yet the
            ' save still goes through and takes number 4.
            Assert.Contains("Esiste già una Chiamata (3)", msg.Testo)
            Assert.Contains("Tipo chiamata: 1 - |Guasto|", msg.Testo)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("PC rotto", amb.Valore("SELECT op_oggetto FROM nnchiam WHERE op_codchia = 4"))
        End Using
    End Sub

    <Fact>
    Public Sub NuovaChiamata_TipoSenzaAttivitaAutomatica_FRMCSDAAPProponeLAttivitaSceltaESalvata()
        Using amb As Ambiente = NuovoAmbiente(), msg As New Messaggi
            ' Call type 2 has no tb_apcodtaco, so no activity is proposed automatically and the
            ' save opens FRMCSDAAP; activity type 2 is marked 'P' in tb_prevcons.
            amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 2, 'Consulenza')", Ambiente.DITTA)
            amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco, tb_prevcons) VALUES (@p0, 2, 'Telefonata', 'P')", Ambiente.DITTA)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            frm.tlbNuovo_ItemClick(frm, Nothing)
            Digita(frm, "edOp_codlead", "7")
            Digita(frm, "edOp_oggetto", "Domanda")
            Digita(frm, "edOp_codtchi", "2")
            Dim strProposto As String = Nothing
            ' Registered before the save that opens the dialog, it records the subject the dialog
            ' proposes, picks activity type 2 and confirms.
            amb.AlDialogo(Of FRMCSDAAP)(Sub(f)
                                           strProposto = f.edOggetto.Text
                                           Digita(f, "edCodtaco", "2")
                                           f.cmdOk.PerformClick()
                                       End Sub)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("Domanda", strProposto)
            ' The activity takes type 2 and the call's own subject, "Domanda".
            Assert.Equal(2L, amb.Valore("SELECT ap_codtaco FROM attprevc WHERE codditt = @p0 AND ap_codchia = 1", Ambiente.DITTA))
            Assert.Equal("Domanda", amb.Valore("SELECT ap_oggetto FROM attprevc WHERE ap_codchia = 1"))
            Assert.Empty(msg.Errori)
        End Using
    End Sub
End Class
