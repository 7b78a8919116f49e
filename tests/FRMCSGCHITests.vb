' FRMCSGCHI started through the program's start: launch parameters, the items wired to their handlers, the blinking
' deadline caption and the bound header fields.
Public Class FRMCSGCHITests
    ''' <summary>
    ''' Seeds the data the tests read: call type 1, activity type 1, operator 2, calls 1 and 5 of
    ''' lead 7 with status 'A' and priority 0.5, and two planned activities on call 5 for operator
    ''' 1. When strDatscad is omitted, op_datscad is stored as NULL through DBNull.Value, so the
    ''' calls have no deadline.
    ''' </summary>
    Private Shared Sub Semina(ByVal amb As Ambiente, Optional ByVal strDatscad As Object = Nothing)
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO organig (codditt, og_codorga, og_descont, og_opnome) VALUES (@p0, 2, 'Luigi Verdi', 'luigi')", Ambiente.DITTA)
        ' The two calls differ only in code and subject, so a test can tell which one was loaded
        ' from op_codchia or the subject text.
        For Each n As Integer In {1, 5}
            amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_datscad) " &
                       "VALUES (@p0, @p1, 7, 0.5, '2026-12-10 09:00:00', @p2, 1, 'A', @p3)", Ambiente.DITTA, n, "Chiamata " & n, If(strDatscad, DBNull.Value))
        Next
        ' Activities 1 and 2 both belong to call 5 and call 1 has none, so the tests that move
        ' through activities open call 5.
        For Each n As Integer In {1, 2}
            amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_codtaco, ap_dataprev, ap_oggetto, ap_opinc) " &
                       "VALUES (@p0, @p1, 5, 1, '2026-12-11 00:00:00', @p2, 1)", Ambiente.DITTA, n, "Attivita " & n)
        Next
    End Sub

    ' The menu/toolbar entry the user clicks for a bar item.
    Private Shared Function Voce(ByVal frm As Form, ByVal strNome As String) As ToolStripItem
        ' Searches breadth first. The queue starts with the top-level items of every ToolStrip on
        ' the form, and each drop-down item appends its children to the end, so a top-level match
        ' wins over a nested one with the same name.
        Dim lDaVedere As New List(Of ToolStripItem)
        For Each ts As ToolStrip In Tutti(frm).OfType(Of ToolStrip)()
            lDaVedere.AddRange(ts.Items.Cast(Of ToolStripItem))
        Next
        While lDaVedere.Count > 0
            Dim t As ToolStripItem = lDaVedere(0)
            lDaVedere.RemoveAt(0)
            If t.Name = strNome Then Return t
            If TypeOf t Is ToolStripDropDownItem Then lDaVedere.AddRange(CType(t, ToolStripDropDownItem).DropDownItems.Cast(Of ToolStripItem))
        End While
        ' Throwing with the name makes a renamed or removed item fail the test with that name, not
        ' with a null reference on PerformClick.
        Throw New InvalidOperationException(strNome)
    End Function

    ''' <summary>
    ''' Walks the control tree lazily, depth first in pre-order: each child is yielded, then all its
    ''' descendants, before the next sibling. The starting control itself is never yielded.
    ''' </summary>
    Private Shared Iterator Function Tutti(ByVal c As Control) As IEnumerable(Of Control)
        For Each cc As Control In c.Controls
            Yield cc
            For Each ccc As Control In Tutti(cc)
                Yield ccc
            Next
        Next
    End Function

    Private Shared Function Testata(ByVal frm As FRMCSGCHI) As DataRow
        ' Row 0 of NNCHIAM is the header of the open call, so the tests read loaded values here
        ' rather than from the controls.
        Return frm.dsGchi.Tables("NNCHIAM").Rows(0)
    End Function

    Private Shared Function Attivita(ByVal frm As FRMCSGCHI) As Integer
        Return CInt(frm.dsGchi.Tables("ATTIVIT").Rows(0)!ap_codattp)
    End Function

    <Fact>
    Public Sub ParametroApri_ApreLaChiamataIndicata()
        Using amb As New Ambiente
            Semina(amb)
            ' "APRI;5" opens call 5 directly. The form is then expected in state 1 and edit mode
            ' "M", with both of that call's activities loaded into ATTPREVC.
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;5")
            Assert.Equal(1, frm.oCleGchi.nStato)
            Assert.Equal("M", frm.oCleGchi.strEditMode)
            Assert.Equal(5, CInt(Testata(frm)!op_codchia))
            Assert.Equal("Chiamata 5", Ctl(Of Control)(frm, "edOp_oggetto").Text)
            Assert.Equal(2, frm.dsGchi.Tables("ATTPREVC").Rows.Count)
            ' Priority 0.5 (the first code of the list) is shown in green.
            Assert.Equal(Color.Green, Ctl(Of Control)(frm, "cbOp_prior").ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub ParametroAPAP_ApreLaChiamataSullAttivitaIndicata()
        Using amb As New Ambiente
            Semina(amb)
            ' The APAP fields are nine-digit codes padded with zeros: here the first is zero, then
            ' call 5 and activity 2. The form opens the call, switches to tab page 1 and loads
            ' activity 2 into ATTIVIT.
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APAP;000000000;000000005;000000002")
            Assert.Equal(5, CInt(Testata(frm)!op_codchia))
            Assert.Equal(1, Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "tsGchi").SelectedTabPageIndex)
            Assert.Equal(2, Attivita(frm))
            Assert.Equal("Attivita 2", CStr(frm.dsGchi.Tables("ATTIVIT").Rows(0)!ap_oggetto))
        End Using
    End Sub

    <Fact>
    Public Sub PropRespRepTec_ClicSulMenu_MemorizzaLaScelta()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            Dim strSql As String = "SELECT hs_valore FROM hostsettings WHERE hs_chiave = 'IGNORARECENTRESP' AND hs_sezione = 'RECENT'"
            ' The item toggles. The first click stores "-1" in hostsettings and sets
            ' bIgnoraRecentResp; the second stores "0" and clears it. The test checks both the
            ' stored value and the flag after each click.
            Voce(frm, "tlbPropRespRepTec").PerformClick()
            Assert.Equal("-1", CStr(amb.Valore(strSql)))
            Assert.True(frm.oCleGchi.bIgnoraRecentResp)
            Voce(frm, "tlbPropRespRepTec").PerformClick()
            Assert.Equal("0", CStr(amb.Valore(strSql)))
            Assert.False(frm.oCleGchi.bIgnoraRecentResp)
        End Using
    End Sub

    <Fact>
    Public Sub Timer1_ChiamataScaduta_FaLampeggiareLEtichetta()
        Using amb As New Ambiente
            Semina(amb, "2026-01-01 00:00:00")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;1")
            Dim lb As Control = Ctl(Of Control)(frm, "lbOp_codchia")
            Dim lVisti As New HashSet(Of String)
            Dim sw As Stopwatch = Stopwatch.StartNew
            ' The caption is trimmed because each sample below trims the label text before adding
            ' the colour name.
            Dim strNero As String = frm.strCaption.Trim & "/Black"
            ' Polls for up to five seconds and stops once both states have been seen: the red
            ' "SCADUTA" and the caption in black. Seeing only one of them would not prove that the
            ' label alternates.
            While sw.ElapsedMilliseconds < 5000 AndAlso Not (lVisti.Contains("SCADUTA/Red") AndAlso lVisti.Contains(strNero))
                ' DoEvents pumps the message queue, so the form's timer ticks run on this thread
                ' between samples. Sleep spaces the samples 50 ms apart.
                Application.DoEvents()
                Threading.Thread.Sleep(50)
                lVisti.Add(lb.Text.Trim & "/" & lb.ForeColor.Name)
            End While
            Assert.Contains("SCADUTA/Red", lVisti)
            Assert.Contains(strNero, lVisti)
        End Using
    End Sub

    <Fact>
    Public Sub Timer1_ChiamataNonScaduta_LasciaLEtichetta()
        Using amb As New Ambiente
            ' A deadline far ahead keeps the call from expiring, so for two seconds of pumped
            ' timer ticks every sample must show the untouched caption.
            Semina(amb, "2099-01-01 00:00:00")
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;1")
            Dim lb As Control = Ctl(Of Control)(frm, "lbOp_codchia")
            Dim sw As Stopwatch = Stopwatch.StartNew
            While sw.ElapsedMilliseconds < 2000
                Application.DoEvents()
                Threading.Thread.Sleep(50)
                Assert.Equal(frm.strCaption, lb.Text)
            End While
            Assert.False(frm.oCleGchi.bScaduto)
        End Using
    End Sub

    <Fact>
    Public Sub Assegnato_ProponeLOperatore_EIlCalendarioLoCambia()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;5")
            ' Ticking the box marks the header as assigned ('S') and proposes operator 1 in
            ' op_opinc. DoEvents lets the change reach the bound row before it is read.
            Ctl(Of CheckBox)(frm, "ckOp_assegnato").Checked = True
            Application.DoEvents()
            Assert.Equal("S", CStr(Testata(frm)!op_assegnato))
            Assert.Equal(1, CInt(Testata(frm)!op_opinc))
            Dim cmd As Button = Ctl(Of Button)(frm, "cmdZoomOpopinc")
            Assert.True(cmd.Enabled)
            ' The queued choice "2" is taken by the zoom that the button opens, so after the click
            ' the header holds operator 2.
            amb.Scelte.Enqueue("2")
            cmd.PerformClick()
            Assert.Equal(2, CInt(Testata(frm)!op_opinc))
        End Using
    End Sub

    <Fact>
    Public Sub SvolSuccPrec_ScorronoLeAttivitaDaSvolgere()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;5")
            ' With tab page 1 shown, activity 1 is current on opening. Succ moves to 2 and Prec
            ' moves back to 1.
            Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "tsGchi").SelectedTabPageIndex = 1
            Assert.Equal(1, Attivita(frm))
            Ctl(Of Button)(frm, "cmdSvolSucc").PerformClick()
            Assert.Equal(2, Attivita(frm))
            Assert.Equal("Attivita 2", Ctl(Of Control)(frm, "edAp_oggetto").Text)
            Ctl(Of Button)(frm, "cmdSvolPrec").PerformClick()
            Assert.Equal(1, Attivita(frm))
        End Using
    End Sub

    <Fact>
    Public Sub DettaglioAttivita_CalcolaIlPrezzo()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;5")
            Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "tsGchi").SelectedTabPageIndex = 1
            Dim gv As NTSGridView = CType(Ctl(Of DevExpress.XtraGrid.GridControl)(frm, "grAttivitd").MainView, NTSGridView)
            ' Worked example: quantity 3 and value 100 give a price of 100 / 3 = 33.333…, kept as
            ' 33.33. The value is then recomputed as 3 × 33.33 = 99.99, so the stored value
            ' differs from the one typed.
            gv.NTSNuovo("")
            gv.SetFocusedRowCellValue(gv.Columns("apd_quant"), 3D)
            gv.SetFocusedRowCellValue(gv.Columns("apd_valore"), 100D)
            Dim dr As DataRow = gv.NTSGetCurrentDataRow()
            Assert.Equal(33.33D, CDec(dr!apd_prezzo))
            Assert.Equal(99.99D, CDec(dr!apd_valore))
        End Using
    End Sub

    <Fact>
    Public Sub NoteRigaRicambio_ScriveLaNotaDelRicambioCorrente()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;5")
            Ctl(Of DevExpress.XtraTab.XtraTabControl)(frm, "tsGchi").SelectedTabPageIndex = 1
            CType(Ctl(Of DevExpress.XtraGrid.GridControl)(frm, "grNnricambi").MainView, NTSGridView).NTSNuovo("")
            ' The handler for the message dialog is registered before the click that opens it. It
            ' types the note and presses the button whose text is "OK". The returned timer is
            ' disposed when the Using block ends.
            Using tm As Timer = amb.AlDialogo(Of FRMDBMSGB)(Sub(f)
                                                                f.edMess.Text = "Consegnare in sede"
                                                                Tutti(f).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                            End Sub)
                Voce(frm, "tlbRecordNote").PerformClick()
            End Using
            Assert.Equal("Consegnare in sede", CStr(frm.dsGchi.Tables("RICAMBI").Rows(0)!ri_note))
        End Using
    End Sub

    <Fact>
    Public Sub StampaIntervento_ChiedeIlRapportoDellAttivitaCorrente()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APAP;000000000;000000005;000000002")
            ' The queued Yes answers the question the print asks. Uscita returns what the print
            ' writes, and that output is checked for the report name, the destination and the
            ' selection formula.
            amb.Risposte.Enqueue(DialogResult.Yes)
            Dim strOut As String = Uscita(Sub() Voce(frm, "tlbStampaIntVideo").PerformClick())
            Assert.Contains("BSCSCHIA.RPT", strOut)
            Assert.Contains("destination=0", strOut)
            Assert.Contains("{attprevc.ap_codattp} = 2", strOut)
            ' The "all" printer entry uses destination 1 and sends no activity filter, unlike the
            ' video entry, which is limited to activity 2.
            strOut = Uscita(Sub() Voce(frm, "tlbStampaIntStampanteTutti").PerformClick())
            Assert.Contains("destination=1", strOut)
            Assert.DoesNotContain("ap_codattp", strOut)
        End Using
    End Sub
    <Fact>
    Public Sub RitornoAllaLista_IdChiamataAZero_EApriApreLaRigaScelta()
        Using amb As New Ambiente
            Semina(amb)
            Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
            Digita(frm, "edOp_codchia", "1")
            ' Apri loads call 1, and the subject is then edited, so Ripristina must ask before it
            ' discards the change; the queued Yes confirms.
            frm.tlbApri_ItemClick(frm, Nothing)
            Digita(frm, "edOp_oggetto", "Chiamata uno")
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbRipristina_ItemClick(frm, Nothing)
            Application.DoEvents()
            Assert.Equal("0", Ctl(Of Control)(frm, "edOp_codchia").Text)
            Dim grv As NTSGridView = Membro(frm, "grvFilt")
            ' Array.IndexOf gives the position of call 5 among the FILTRI rows, and that position
            ' is used as the grid's row handle. It would be -1 if call 5 were missing.
            grv.FocusedRowHandle = Array.IndexOf(frm.dsFilt.Tables("FILTRI").Rows.Cast(Of DataRow).Select(Function(r) CInt(r!op_codchia)).ToArray, 5)
            ' Apri now opens the row focused in the filter grid, not the code typed earlier, so
            ' call 5 is loaded.
            frm.tlbApri_ItemClick(frm, Nothing)
            Assert.Equal(5, CInt(Testata(frm)!op_codchia))
        End Using
    End Sub
End Class
