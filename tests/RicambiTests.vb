''' <summary>Spare parts of a call, the documents made from them and the call's serial numbers.</summary>
Public Class RicambiTests
    Private Const D As String = Ambiente.DITTA

    ' Call 1 of lead 7 (account 101), articles R1/R2, started on the call's activities page with the parts grid focused.
    Private Function Apri(ByVal amb As Ambiente) As FRMCSGCHI
        ' The data is seeded first because the form loads call 1 as it starts.
        Prepara(amb)
        Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;1")
        ' Tab page 1 holds the parts grid. DoEvents lets the page switch be processed before the
        ' grid is focused.
        Membro(frm, "tsGchi").SelectedTabPageIndex = 1
        Application.DoEvents()
        frm.grNnricambi.Focus()
        Return frm
    End Function

    Private Sub Prepara(ByVal amb As Ambiente)
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", D)
        ' Call 1 carries type 1, status 'A', operator 1 and article MOD1 on its header. The model,
        ' serial and arrival tests depend on MOD1.
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc, op_codart) VALUES (@p0, 1, 7, 1, '2026-12-10 09:00:00', 'Guasto', 1, 'A', 1, 'MOD1')", D)
        ' Part descriptions come from these rows: a part saved with only its article code gets
        ' ri_descr from artico, as the "Rullo" check on R2 shows.
        amb.Esegui("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES (@p0, 'R1', 'Cinghia', 'PZ'), (@p0, 'R2', 'Rullo', 'NR'), (@p0, 'MOD1', 'Stampante', 'NR')", D)
        ' Lead 7 is not inserted here, so the UPDATE only sets account 101 on a lead row that is
        ' already present. Documents made from the call carry that account in tm_conto.
        amb.Esegui("UPDATE leads SET le_conto = 101 WHERE codditt = @p0 AND le_codlead = 7", D)
    End Sub

    ' Parts stored on call 1: R1 qty 2 and R2 qty 3 (codes 1, 2).
    Private Sub RicambiSalvati(ByVal amb As Ambiente)
        ' These rows are written straight to the table, bypassing the form, so they are loaded
        ' when the form opens.
        amb.Esegui("INSERT INTO nnricambi (codditt, ri_codrica, ri_codchia, ri_codlead, ri_codart, ri_descr, ri_quant) VALUES (@p0, 1, 1, 7, 'R1', 'Cinghia', 2), (@p0, 2, 1, 7, 'R2', 'Rullo', 3)", D)
    End Sub

    ' Adds a part through the record toolbar and the grid, and saves it.
    Private Sub NuovoRicambio(ByVal frm As FRMCSGCHI, ByVal strCodart As String, ByVal dQuant As Decimal, Optional ByVal dPrezzo As Decimal = 0)
        ' The new row becomes the focused one, so its handle is read right after the click and
        ' used for every cell. The price is 0 when it is omitted.
        frm.tlbRecordNuovo_ItemClick(frm, Nothing)
        Dim n As Integer = frm.grvNnricambi.FocusedRowHandle
        frm.grvNnricambi.SetRowCellValue(n, "ri_codart", strCodart)
        frm.grvNnricambi.SetRowCellValue(n, "ri_quant", dQuant)
        frm.grvNnricambi.SetRowCellValue(n, "ri_prezzo", dPrezzo)
        frm.tlbRecordSalva_ItemClick(frm, Nothing)
    End Sub

    ' A press of the mouse on the parts grid's new-item row ("*"), in column strCol.
    Private Shared Sub ClicRigaNuova(ByVal frm As FRMCSGCHI, ByVal strCol As String)
        ' The parts grid hosts a DataGridView among its child controls, and the first one found
        ' receives the press.
        Dim dgv As DataGridView = frm.grNnricambi.Controls.OfType(Of DataGridView)().First
        ' Y lands 2 pixels below the bottom of the last displayed row, or below the column headers
        ' when the grid has no rows. That is where the new-item row sits.
        Dim nY As Integer = If(dgv.Rows.Count = 0, dgv.ColumnHeadersHeight, dgv.GetRowDisplayRectangle(dgv.Rows.Count - 1, False).Bottom) + 2
        ' X is 2 pixels inside the left edge of the requested column, so the press hits that
        ' column's cell.
        Dim nX As Integer = dgv.GetColumnDisplayRectangle(dgv.Columns(strCol).Index, False).Left + 2
        ' OnMouseDown is protected on Control, so it is called through reflection to raise the
        ' grid's own mouse-down handling for a left press at (nX, nY) with no real input. DoEvents
        ' then runs whatever the press queued.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New MouseEventArgs(MouseButtons.Left, 1, nX, nY, 0)})
        Application.DoEvents()
    End Sub

    Private Function Righe(ByVal amb As Ambiente, ByVal strWhere As String) As Integer
        ' strWhere is appended after AND, so "1 = 1" counts every part of call 1. The count is
        ' always limited to company D and call 1, whatever the condition.
        Return CInt(amb.Valore("SELECT COUNT(*) FROM nnricambi WHERE codditt = @p0 AND ri_codchia = 1 AND " & strWhere, D))
    End Function

    <Fact>
    Public Sub Ricambi_AggiungeDueRigheSalvaCancellaUnaERipristinaUnaModifica()
        Using amb As New Ambiente
            ' Stock of R2: 12 on hand, 4.25 reserved and 3 ordered.
            amb.Esegui("INSERT INTO artpro (codditt, ap_codart, ap_magaz, ap_esist, ap_prenot, ap_ordin) VALUES (@p0, 'R2', 0, 12, 4.25, 3)", D)
            Dim frm As FRMCSGCHI = Apri(amb)
            NuovoRicambio(frm, "R1", 2)
            NuovoRicambio(frm, "R2", 3)
            Assert.Equal(2, Righe(amb, "1 = 1"))
            ' The availability label shows 7.75 = 12 − 4.25, so the ordered quantity of 3 does not
            ' enter it.
            Assert.Equal(Format(7.75, "#,##0.000"), Membro(frm, "lbXx_dispon").Text)
            Assert.Equal("Rullo", amb.Valore("SELECT ri_descr FROM nnricambi WHERE ri_codart = 'R2'"))

            ' Deleting row 0 (R1) asks for confirmation. The queued Yes accepts it, and only R2 is
            ' left in nnricambi.
            frm.grvNnricambi.FocusedRowHandle = 0
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRecordCancella_ItemClick(frm, Nothing)
            Assert.Equal(1, Righe(amb, "1 = 1"))
            Assert.Equal(0, Righe(amb, "ri_codart = 'R1'"))

            frm.grvNnricambi.FocusedRowHandle = 0
            ' The quantity is changed to 9 only in the grid. Ripristina, confirmed with Yes,
            ' reloads the saved data, so both the table and the database show R2 with its stored
            ' quantity of 3.
            frm.grvNnricambi.SetRowCellValue(0, "ri_quant", 9D)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRecordRipristina_ItemClick(frm, Nothing)
            Dim dtt As DataTable = frm.dsGchi.Tables("RICAMBI")
            Assert.Equal(1, dtt.Rows.Count)
            Assert.Equal(3D, CDec(dtt.Rows(0)("ri_quant")))
            Assert.Equal(3D, CDec(amb.Valore("SELECT ri_quant FROM nnricambi WHERE ri_codart = 'R2'")))
        End Using
    End Sub

    <Fact>
    Public Sub Modello_CaricaIRicambiDelModelloDellaChiamataDaFRMCSHLRI()
        Using amb As New Ambiente
            ' Two request rows belong to model MOD1 and one to MOD9. Since the article of call 1
            ' is MOD1, the dialog is expected to list only the two MOD1 rows.
            amb.Esegui("INSERT INTO nnmodrich (codditt, nnm_codrich, nnm_riga, nnm_desrich, nnm_codmod, nnm_codart, nnm_quant) VALUES " &
                       "(@p0, 1, 1, 'Kit stampante', 'MOD1', 'R1', 2), (@p0, 1, 2, 'Kit stampante', 'MOD1', 'R2', 5), (@p0, 2, 1, 'Altro', 'MOD9', 'R2', 1)", D)
            Dim frm As FRMCSGCHI = Apri(amb)
            Dim nRighe As Integer = -1
            ' The handler is registered before the toolbar click opens FRMCSHLRI. It records the
            ' row count, then selects and confirms.
            amb.AlDialogo(Of FRMCSHLRI)(Sub(f)
                                            nRighe = f.dsHlri.Tables("NNMODRICH").Rows.Count
                                            f.cmdSeleziona.PerformClick()
                                            f.cmdConferma.PerformClick()
                                        End Sub)
            frm.tlbCaricaRicDaModello_ItemClick(frm, Nothing)
            Assert.Equal(2, nRighe)
            Assert.Equal(2, Righe(amb, "1 = 1"))
            ' Quantities come from the model rows (R2 gets 5) and descriptions from artico. The
            ' loaded parts are both saved and present in RICAMBI.
            Assert.Equal(5D, CDec(amb.Valore("SELECT ri_quant FROM nnricambi WHERE ri_codart = 'R2'")))
            Assert.Equal("Cinghia", amb.Valore("SELECT ri_descr FROM nnricambi WHERE ri_codart = 'R1'"))
            Assert.Equal(2, frm.dsGchi.Tables("RICAMBI").Rows.Count)
        End Using
    End Sub

    ' Ticks the parts whose article is in strSel (as the grid's "Selezione" check box does).
    Private Sub Seleziona(ByVal dtt As DataTable, ByVal ParamArray strSel() As String)
        For Each dr As DataRow In dtt.Rows
            ' Only matching rows are ticked, and no row is ever unticked here. A later call
            ' therefore adds to the marks already set.
            If strSel.Contains(CStr(dr("ri_codart"))) Then dr("xx_seleziona") = "S"
        Next
    End Sub

    ' Answers FRMCSNUOS with type, year and series and OK.
    Private Shared Sub RispondiNuos(ByVal amb As Ambiente, ByVal strTipo As String, ByVal nAnno As Integer, ByVal strSerie As String)
        ' strTipo is set through SelectedValue, so it must be one of the combo's values. The
        ' handler is registered before the action that opens FRMCSNUOS.
        amb.AlDialogo(Of FRMCSNUOS)(Sub(f)
                                        f.cbTipork.SelectedValue = strTipo
                                        f.edAnno.Text = CStr(nAnno)
                                        f.edSerie.Text = strSerie
                                        f.cmdOk.PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub Scarico_CreaIlDocumentoDeiRicambiSelezionatiCollegaLeRigheENeImpedisceLaCancellazione()
        Using amb As New Ambiente
            ' The new document follows the last one of the same type, year and series.
            amb.Esegui("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc) VALUES (@p0, 'B', 2026, 'A', 1), (@p0, 'B', 2026, 'A', 2), " &
                       "(@p0, 'B', 2026, 'C', 5), (@p0, 'A', 2026, 'A', 9), (@p0, 'B', 2025, 'A', 4)", D)
            Dim frm As FRMCSGCHI = Apri(amb)
            NuovoRicambio(frm, "R1", 2, 6)
            ' R2 through a press on the new-item row's "Selezione" cell: the press adds the row and ticks nothing
            ClicRigaNuova(frm, "xx_seleziona")
            ' The row added by the press becomes the focused one, so its handle is read here and
            ' filled like any new part.
            Dim n As Integer = frm.grvNnricambi.FocusedRowHandle
            frm.grvNnricambi.SetRowCellValue(n, "ri_codart", "R2")
            frm.grvNnricambi.SetRowCellValue(n, "ri_quant", 3D)
            frm.tlbRecordSalva_ItemClick(frm, Nothing)
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R1")
            ' The series is typed as " A", with a leading space, yet the document is found under
            ' 'A'. The series is trimmed before it is used.
            RispondiNuos(amb, "B", 2026, " A")
            frm.tlbScaricaRicambi_ItemClick(frm, Nothing)

            ' tm_conto 101 comes from the lead's account set in Prepara, and tm_codchia links the
            ' document to call 1.
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM testmag WHERE codditt = @p0 AND tm_tipork = 'B' AND tm_anno = 2026 AND tm_serie = 'A' AND tm_numdoc = 3 AND tm_codchia = 1 AND tm_conto = 101", D))
            Assert.Equal("00:00:00", amb.Valore("SELECT time(tm_datdoc) FROM testmag WHERE tm_numdoc = 3"))
            ' Only R1 was ticked, so the document has one row. Its value is 12 = quantity 2 ×
            ' price 6, the price given to NuovoRicambio.
            Assert.Equal("R1:12:2", amb.Valore("SELECT group_concat(mm_codart || ':' || mm_valore || ':' || mm_quant) FROM movmag WHERE mm_tipork = 'B' AND mm_anno = 2026 AND mm_serie = 'A' AND mm_numdoc = 3"))
            ' R1 is marked unloaded ('S') and points to the document's type, year, series, number
            ' and row 1. R2, which was not ticked, keeps 'N' and year 0.
            Assert.Equal(1, Righe(amb, "ri_codart = 'R1' AND ri_scamat = 'S' AND ri_mmtipork = 'B' AND ri_mmanno = 2026 AND ri_mmserie = 'A' AND ri_mmnumdoc = 3 AND ri_mmriga = 1"))
            Assert.Equal(1, Righe(amb, "ri_codart = 'R2' AND ri_scamat = 'N' AND ri_mmanno = 0"))
            ' The row in memory is updated as well as the database.
            Dim drR1 As DataRow = frm.dsGchi.Tables("RICAMBI").Select("ri_codart = 'R1'")(0)
            Assert.Equal(3, CInt(drR1("ri_mmnumdoc")))

            ' R1's index in RICAMBI is used as the row handle, and the grid is focused again
            ' before the delete.
            frm.grvNnricambi.FocusedRowHandle = frm.dsGchi.Tables("RICAMBI").Rows.IndexOf(drR1)
            frm.grNnricambi.Focus()
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRecordCancella_ItemClick(frm, Nothing)
            ' Even with Yes queued, the unloaded R1 is not deleted: two rows remain in the
            ' database and two current rows remain in RICAMBI.
            Assert.Equal(2, Righe(amb, "1 = 1"))
            Assert.Equal(2, frm.dsGchi.Tables("RICAMBI").Select("", "", DataViewRowState.CurrentRows).Length)

            ' A year with no document yet starts from 1.
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R2")
            RispondiNuos(amb, "B", 2027, "A")
            frm.tlbScaricaRicambi_ItemClick(frm, Nothing)
            Assert.Equal(1, Righe(amb, "ri_codart = 'R2' AND ri_mmanno = 2027 AND ri_mmnumdoc = 1"))
        End Using
    End Sub

    ' Register serials: MOD1/M001, MOD1/M002 held by account 101; AAA/A1 (other article) and MOD1/A000 (account 202) sort first.
    Private Sub Matricole(ByVal amb As Ambiente)
        ' Only M001 has a release date, an assignee (1) and a note. These are the values that
        ' FRMCSVDMG is checked against.
        amb.Esegui("INSERT INTO nnmatrics (codditt, rl_codart, rl_matric, rl_conto, rl_dtrilascio, rl_incarass, rl_quant, rl_note) VALUES " &
                   "(@p0, 'MOD1', 'M001', 101, '2025-03-01 00:00:00', 1, 1, 'Garanzia 24 mesi'), (@p0, 'MOD1', 'M002', 101, NULL, 0, 1, ''), " &
                   "(@p0, 'AAA', 'A1', 101, NULL, 0, 1, ''), (@p0, 'MOD1', 'A000', 202, NULL, 0, 1, '')", D)
        ' Account 101 has one contract (5) and account 202 has another, so seeing a single
        ' contract shows that the dialog keeps to the serial's account.
        amb.Esegui("INSERT INTO nncontras (codditt, nnc_numcontr, nnc_conto) VALUES (@p0, 5, 101), (@p0, 6, 202)", D)
    End Sub

    <Fact>
    Public Sub Matricole_FRMCSDCHISceglieESalvaLeMatricoleEFRMCSVDMGNeMostraLaGaranzia()
        Using amb As New Ambiente
            Matricole(amb)
            Dim frm As FRMCSGCHI = Apri(amb)
            Dim nContratti As Integer = -1, strNote As String = "", strIncar As String = "", nDchi As Integer = -1
            amb.AlDialogo(Of FRMCSDCHI)(Sub(f)
                                            ' The choice {0, 1} picks the first two entries of the
                                            ' serial list, M001 and M002. The count read right
                                            ' after shows that FRMCSDCHI writes them to nnchimat
                                            ' at once, before the main form is saved.
                                            amb.Scelte.Enqueue(New Integer() {0, 1})
                                            f.tlbSelezionaMatr_ItemClick(f, Nothing)
                                            nDchi = CInt(amb.Valore("SELECT COUNT(*) FROM nnchimat WHERE cm_codchia = 1 AND cm_codart = 'MOD1' AND cm_matric IN ('M001', 'M002')"))
                                            f.grvDchi.FocusedRowHandle = 0
                                            ' This inner handler is registered before tlbDatiMatr
                                            ' opens FRMCSVDMG for row 0 (M001). It reads the
                                            ' contract count, the note and the assignee label,
                                            ' then closes.
                                            amb.AlDialogo(Of FRMCSVDMG)(Sub(v)
                                                                            nContratti = v.dsVdmg.Tables("NNCONTRAS").Rows.Count
                                                                            strNote = v.edNote.Text
                                                                            strIncar = v.lbXx_incarass.Text
                                                                            v.Close()
                                                                        End Sub)
                                            f.tlbDatiMatr_ItemClick(f, Nothing)
                                            ' Preleva on row 1 hands M002 to the call, which is
                                            ' why edOp_matric1 shows M002 and not the first
                                            ' serial.
                                            f.grvDchi.FocusedRowHandle = 1
                                            f.tlbPrelevaMatr_ItemClick(f, Nothing)
                                        End Sub)
            frm.cmdMatric_Click(frm, Nothing)
            Assert.Equal(2, nDchi)
            Assert.Equal(2L, amb.Valore("SELECT COUNT(*) FROM nnchimat WHERE cm_codchia = 1"))
            Assert.Equal(1, nContratti)
            Assert.Equal("Garanzia 24 mesi", strNote)
            Assert.Equal("Mario Rossi", strIncar)
            Assert.Equal("M002", frm.edOp_matric1.Text)
            Assert.Equal(2, frm.dsGchi.Tables("NNCHIMAT").Rows.Count)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("M002", amb.Valore("SELECT op_matric1 FROM nnchiam WHERE op_codchia = 1"))

            ' Opened again and closed without a pick: the serial typed meanwhile stays.
            Digita(frm, "edOp_matric1", "M001")
            ' Closing without a pick leaves the typed serial untouched.
            amb.AlDialogo(Of FRMCSDCHI)(Sub(f) f.Close())
            frm.cmdMatric_Click(frm, Nothing)
            Assert.Equal("M001", frm.edOp_matric1.Text)

            ' With no article on the call, serials of two articles are not imported: Yes picks again.
            Digita(frm, "edOp_codart", "")
            Dim strImport As String = ""
            amb.AlDialogo(Of FRMCSDCHI)(Sub(f)
                                            amb.Scelte.Enqueue(New Integer() {0, 1})
                                            amb.Scelte.Enqueue(New Integer() {1})
                                            amb.Risposte.Enqueue(DialogResult.Yes)
                                            amb.Risposte.Enqueue(DialogResult.Yes)
                                            f.tlbSelezionaMatr_ItemClick(f, Nothing)
                                            ' The serials held in the shared data set are read
                                            ' after the pick and before the dialog closes.
                                            strImport = String.Join(",", f.oCleGchi.dsShared.Tables("NNCHIMAT").Select().Select(Function(r) CStr(r!cm_matric)))
                                            f.Close()
                                        End Sub)
            frm.cmdMatric_Click(frm, Nothing)
            Assert.Equal("M001", strImport)
        End Using
    End Sub

    <Fact>
    Public Sub Scarico_PrendeSoloLeRigheSelezionateNonAncoraScaricateESenzaRigheNonChiedeIlDocumento()
        Using amb As New Ambiente
            RicambiSalvati(amb)
            ' R2 is marked as already unloaded into document 'B' 2025/A/7, and R3 is added without
            ' being ticked.
            amb.Esegui("UPDATE nnricambi SET ri_scamat = 'S', ri_mmtipork = 'B', ri_mmanno = 2025, ri_mmserie = 'A', ri_mmnumdoc = 7 WHERE ri_codart = 'R2'")
            amb.Esegui("INSERT INTO nnricambi (codditt, ri_codrica, ri_codchia, ri_codart, ri_quant) VALUES (@p0, 3, 1, 'R3', 1)", D)
            Dim frm As FRMCSGCHI = Apri(amb)
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R1", "R2")
            RispondiNuos(amb, "B", 2026, "A")
            ' Of the ticked R1 and R2, only R1 is not yet unloaded, so only R1 enters the
            ' document. R2 keeps its old link and R3 stays 'N'.
            frm.tlbScaricaRicambi_ItemClick(frm, Nothing)
            Assert.Equal("R1", amb.Valore("SELECT group_concat(mm_codart) FROM movmag WHERE mm_anno = 2026"))
            Assert.Equal(1, Righe(amb, "ri_codart = 'R2' AND ri_mmanno = 2025 AND ri_mmnumdoc = 7"))
            Assert.Equal(1, Righe(amb, "ri_codart = 'R3' AND ri_scamat = 'N'"))

            ' Everything selected is already unloaded: a message, no dialog, no document.
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R1", "R2")
            Dim bChiesto As Boolean
            ' The handler only records that FRMCSNUOS appeared, then cancels it. DoEvents inside
            ' the block gives any pending tick a chance to run before the timer is disposed.
            Using tm As Timer = amb.AlDialogo(Of FRMCSNUOS)(Sub(f)
                                                                bChiesto = True
                                                                f.cmdAnnulla.PerformClick()
                                                            End Sub)
                frm.tlbScaricaRicambi_ItemClick(frm, Nothing)
                Application.DoEvents()
            End Using
            Assert.False(bChiesto)
            ' The only document is still the one the first unload created.
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM testmag"))
        End Using
    End Sub

    ' The toolbar and menu entries a control shows, with those of their sub-menus.
    Private Shared Function Voci(ByVal c As Control) As IEnumerable(Of ToolStripItem)
        ' Recurses through the control tree until it reaches ToolStrips, then passes their items
        ' to the overload below.
        Return If(TypeOf c Is ToolStrip, Voci(DirectCast(c, ToolStrip).Items), c.Controls.Cast(Of Control).SelectMany(Function(x) Voci(x)))
    End Function
    Private Shared Function Voci(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Flattens items in pre-order: each item, then its drop-down children recursively. An item
        ' without a drop-down contributes only itself.
        Return items.Cast(Of ToolStripItem).SelectMany(Function(v) {v}.Concat(If(TypeOf v Is ToolStripDropDownItem, Voci(DirectCast(v, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    <Fact>
    Public Sub Addebito_AnnullatoInFRMCSNUOSNonCreaDocumentiNeCollegaRighe()
        Using amb As New Ambiente
            RicambiSalvati(amb)
            ' The item is shown only with the optional module (bit 128).
            CLE__MENU.ModuliTest = 128
            Dim frm As FRMCSGCHI
            Try
                frm = Apri(amb)
            Finally
                CLE__MENU.ModuliTest = 0
            End Try
            Dim t As ToolStripItem = Voci(frm).First(Function(v) v.Name = "tlbAddebitaMaterialiaCli")
            Assert.True(t.Available)
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R1", "R2")
            ' Cancelling FRMCSNUOS stops the charge. No document or warehouse rows are written,
            ' both parts stay not invoiced with year 0, and strNuosTipork stays empty.
            amb.AlDialogo(Of FRMCSNUOS)(Sub(f) f.cmdAnnulla.PerformClick())
            t.PerformClick()
            Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM testmag"))
            Assert.Equal(0L, amb.Valore("SELECT COUNT(*) FROM movmag"))
            Assert.Equal(2, Righe(amb, "ri_fatturato = 'N' AND ri_mmannof = 0"))
            Assert.Equal("", frm.oCleGchi.strNuosTipork)
        End Using
    End Sub

    <Fact>
    Public Sub Valore_DigitatoSuUnArticoloConPrezzoPerPiuPezzi_DaPrezzoEValoreCoerenti()
        Using amb As New Ambiente
            Dim frm As FRMCSGCHI = Apri(amb)
            ' R1 is priced per 10 pieces. The change is made after the form opens but before the
            ' part is added, so the new part picks it up.
            amb.Esegui("UPDATE artico SET ar_perqta = 10 WHERE ar_codart = 'R1'")
            NuovoRicambio(frm, "R1", 5)
            ' Worked example: a value of 100 typed on quantity 5 with a price per 10 gives a price
            ' of 100 / 5 × 10 = 200, and the value stays 100.
            frm.grvNnricambi.SetRowCellValue(frm.grvNnricambi.FocusedRowHandle, "ri_valore", 100D)
            Dim dr As DataRow = frm.grvNnricambi.NTSGetCurrentDataRow()
            Assert.Equal(200D, NTSCDec(dr!ri_prezzo))
            Assert.Equal(100D, NTSCDec(dr!ri_valore))
        End Using
    End Sub

    <Fact>
    Public Sub Salvataggio_RicambioSenzaArticoloNonVieneSalvato()
        Using amb As New Ambiente
            Dim frm As FRMCSGCHI = Apri(amb)
            ' An empty article code keeps the part out of nnricambi, but the row stays in RICAMBI.
            NuovoRicambio(frm, "", 1)
            Assert.Equal(0, Righe(amb, "1 = 1"))
            Assert.Equal(1, frm.dsGchi.Tables("RICAMBI").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Impegno_CreaLOrdineDeiRicambiSelezionatiDaFRMCSNUOF()
        Using amb As New Ambiente
            RicambiSalvati(amb)
            Dim frm As FRMCSGCHI = Apri(amb)
            Seleziona(frm.dsGchi.Tables("RICAMBI"), "R1", "R2")
            ' FRMCSNUOF is confirmed with the values it proposes. The resulting order is checked
            ' as type '#', year 2026, number 1, linked to call 1.
            amb.AlDialogo(Of FRMCSNUOF)(Sub(f) f.cmdOk.PerformClick())
            frm.tlbImpegnaRicambi_ItemClick(frm, Nothing)
            Assert.Equal(1L, amb.Valore("SELECT COUNT(*) FROM testord WHERE td_tipork = '#' AND td_anno = 2026 AND td_numord = 1 AND td_codchia = 1"))
            Assert.Equal("R1,R2", amb.Valore("SELECT group_concat(mo_codart) FROM (SELECT mo_codart FROM movord WHERE mo_numord = 1 ORDER BY mo_riga)"))
            ' Both parts are flagged as committed and linked to the order, and the ticks are
            ' cleared afterwards.
            Assert.Equal(2, Righe(amb, "ri_genimp = 'S' AND ri_motipork = '#' AND ri_moanno = 2026 AND ri_monumord = 1"))
            Assert.Equal(0, frm.dsGchi.Tables("RICAMBI").Select("xx_seleziona = 'S'").Length)
        End Using
    End Sub

    <Fact>
    Public Sub ArrivoMateriale_CreaIlDDTRicevutoDellArticoloDellaChiamata()
        Using amb As New Ambiente
            Dim frm As FRMCSGCHI = Apri(amb)
            amb.AlDialogo(Of FRMCSNUOF)(Sub(f) f.cmdOk.PerformClick())
            ' Arrival of material writes a document of type 'M' for the call's own article MOD1
            ' and sets op_arrmat to 'S' on the call.
            frm.tlbArrivoMat_ItemClick(frm, Nothing)
            Assert.Equal("MOD1", amb.Valore("SELECT group_concat(mm_codart) FROM movmag WHERE mm_tipork = 'M' AND mm_anno = 2026 AND mm_numdoc = 1"))
            Assert.Equal("S", amb.Valore("SELECT op_arrmat FROM nnchiam WHERE op_codchia = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub Matricole_SceltaDallaTestataOffreSoloQuelleDelClienteESiSalvaConLaChiamata()
        Using amb As New Ambiente
            Matricole(amb)
            Dim frm As FRMCSGCHI = Apri(amb)
            ' From the header the list holds only the MOD1 serials of account 101, so {0, 1} picks
            ' M001 and M002. The first one fills edOp_matric1, and both reach nnchimat once the
            ' call is saved with Yes.
            amb.Scelte.Enqueue(New Integer() {0, 1})
            frm.cmdSelezionaMatr_Click(frm, Nothing)
            Assert.Equal("M001", frm.edOp_matric1.Text)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("M001,M002", amb.Valore("SELECT group_concat(cm_matric) FROM (SELECT cm_matric FROM nnchimat WHERE codditt = @p0 AND cm_codchia = 1 AND cm_codart = 'MOD1' ORDER BY cm_matric)", D))
        End Using
    End Sub

    <Fact>
    Public Sub Salvataggio_RicambiDiUnaChiamataNuovaSiSalvanoConLaChiamata()
        Using amb As New Ambiente
            Prepara(amb)
            ' Call type 1 gets a default activity type and subject, and activity type 1 is seeded
            ' for it to reference.
            amb.Esegui("UPDATE tabtchi SET tb_apcodtaco = 1, tb_apoggetto = 'Intervento' WHERE codditt = @p0", D)
            amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", D)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            frm.tlbNuovo_ItemClick(frm, Nothing)
            Digita(frm, "edOp_codlead", "7")
            Digita(frm, "edOp_oggetto", "Nuova")
            Digita(frm, "edOp_codtchi", "1")
            Membro(frm, "tsGchi").SelectedTabPageIndex = 1
            Application.DoEvents()
            frm.grNnricambi.Focus()
            NuovoRicambio(frm, "R1", 4)
            ' Parts of an unsaved call are held back, and nothing is written to nnricambi until
            ' the call itself is saved.
            Assert.Equal(0, CInt(amb.Valore("SELECT COUNT(*) FROM nnricambi")))
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            ' The saved call gets code 2, after the existing call 1, and the held part is written
            ' with that code.
            Assert.Equal("2:R1", amb.Valore("SELECT group_concat(ri_codchia || ':' || ri_codart) FROM nnricambi"))
        End Using
    End Sub
End Class
