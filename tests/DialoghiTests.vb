''' <summary>Dialogs whose own job no other test class covers: FRMCSSUPP (support operators/equipment of an activity), the
''' framework's standard zoom and the pick list with ticks.</summary>
Public Class DialoghiTests
    Implements IDisposable
    Private Const CHIA As Integer = 5
    Private ReadOnly msg As New Messaggi

    Public Sub Dispose() Implements IDisposable.Dispose
        msg.Dispose()
    End Sub

    ' Call 5 with planned activity 40 (support slot 1 = operator 2, slot 2 = nOpinc2); organigram: 2 operator, 3 equipment.
    Private Function Prepara(ByVal nOpinc2 As Integer) As Ambiente
        Dim amb As New Ambiente
        amb.Esegui("INSERT INTO organig (codditt, og_codorga, og_descont, og_descont2) VALUES (@p0, 2, 'Luigi', 'Bianchi'), (@p0, 3, 'Muletto', 'M3')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " &
                   "VALUES (@p0, @p1, 7, 1, '2026-12-10 09:00:00', 'Stampante rotta', 1, 'A', 1)", Ambiente.DITTA, CHIA)
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_codtaco, ap_opinc, ap_oggetto, ap_opinc1, ap_opinc2) " &
                   "VALUES (@p0, 40, @p1, '2026-12-11 00:00:00', 1, 1, 'Riparazione', 2, @p2)", Ambiente.DITTA, CHIA, nOpinc2)
        Return amb
    End Function

    ' The call opened on its activity page, with activity 40 loaded.
    Private Shared Function ApriAttivita(ByVal amb As Ambiente) As FRMCSGCHI
        Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
        CType(frm.Controls.Find("tsGchi", True)(0), NTSTabControl).SelectedTabPageIndex = 1
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Supporto_OperatoriVerificatiInOrganig_TornanoNellAttivitaEDopoIlSalvataggioNelDatabase()
        Using amb As Ambiente = Prepara(0)
            Dim frm As FRMCSGCHI = ApriAttivita(amb)
            Dim strLabel1 As String = Nothing, strLabel5 As String = Nothing
            amb.AlDialogo(Of FRMCSSUPP)(Sub(d)
                           strLabel1 = d.lbDesopinc1.Text
                           d.edOpinc5.Text = "3"
                           d.edOpinc5_Validated(d.edOpinc5, EventArgs.Empty)
                           strLabel5 = d.lbDesopinc5.Text
                           d.cmdOk.PerformClick()
                       End Sub)
            CType(frm.Controls.Find("cmdApSupp", True)(0), Button).PerformClick()

            Assert.Equal("Luigi Bianchi", strLabel1)
            Assert.Equal("Muletto M3", strLabel5)
            Dim drAtt As DataRow = frm.oCleGchi.dsShared.Tables("ATTIVIT").Rows(0)
            Assert.Equal(2, CInt(drAtt!ap_opinc1))
            Assert.Equal(3, CInt(drAtt!ap_opinc5))
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.DoesNotContain("[MSG Error]", msg.Testo)
            Assert.Equal(3L, CLng(amb.Valore("SELECT ap_opinc5 FROM attprevc WHERE ap_codattp = 40")))
            Assert.Equal(2L, CLng(amb.Valore("SELECT ap_opinc1 FROM attprevc WHERE ap_codattp = 40")))
        End Using
    End Sub

    <Fact>
    Public Sub Supporto_CodiceAssenteInOrganig_TornaAZeroConErrore_EAnnullaLasciaLAttivita()
        Using amb As Ambiente = Prepara(99)
            Dim frm As FRMCSGCHI = ApriAttivita(amb)
            Dim strPreset As String = Nothing, strDigitato As String = Nothing
            amb.AlDialogo(Of FRMCSSUPP)(Sub(d)
                           strPreset = d.edOpinc2.Text
                           d.edOpinc7.Text = "55"
                           d.edOpinc7_Validated(d.edOpinc7, EventArgs.Empty)
                           strDigitato = d.edOpinc7.Text
                           d.cmdAnnulla.PerformClick()
                       End Sub)
            CType(frm.Controls.Find("cmdApSupp", True)(0), Button).PerformClick()

            ' the preset code not in ORGANIG is cleared when the dialog opens, a typed one when it is validated
            Assert.Equal("0", strPreset)
            Assert.Equal("0", strDigitato)
            Assert.Contains("Operatore in supporto 2 inesistente", msg.Testo)
            Assert.Contains("Operatore in supporto 7 inesistente", msg.Testo)
            ' cancelled: the activity keeps what it had
            Dim drAtt As DataRow = frm.oCleGchi.dsShared.Tables("ATTIVIT").Rows(0)
            Assert.Equal(99, CInt(drAtt!ap_opinc2))
            Assert.Equal(0, CInt(drAtt!ap_opinc7))
        End Using
    End Sub

    ' A new call for lead 7 (account 101, serial TORNIO1/T1-0001); call types 1 and 2 propose activity type 1.
    Private Function NuovaChiamata(ByVal amb As Ambiente) As FRMCSGCHI
        amb.Esegui("UPDATE leads SET le_conto = 101 WHERE le_codlead = 7")
        amb.Esegui("INSERT INTO nnmatrics (codditt, rl_codart, rl_matric, rl_conto) VALUES (@p0, 'TORNIO1', 'T1-0001', 101)", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi, tb_apcodtaco, tb_apoggetto) VALUES (@p0, 1, 'Guasto', 1, 'Intervento'), (@p0, 2, 'Tagliando', 1, 'Revisione')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)()
        frm.tlbNuovo_ItemClick(frm, Nothing)
        Digita(frm, "edOp_codlead", "7")
        Digita(frm, "edOp_oggetto", "Revisione")
        Return frm
    End Function

    ' Zoom on the call type, which the form leaves to the framework's standard zoom: the call types are listed, the one
    ' picked fills the code and its description and is saved with the call.
    <Fact>
    Public Sub ZoomStandard_TipoChiamata_ScrittoNelCampoESalvato()
        Using amb As New Ambiente
            Dim frm As FRMCSGCHI = NuovaChiamata(amb)
            frm.edOp_codtchi.Focus()
            amb.Scelte.Enqueue(1)
            frm.tlbZoom_ItemClick(frm, Nothing)
            Assert.Equal("2", frm.edOp_codtchi.Text)
            Assert.Equal("Tagliando", frm.lbXx_codtchi.Text)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal(2L, amb.Valore("SELECT op_codtchi FROM nnchiam WHERE op_oggetto = 'Revisione'"))
        End Using
    End Sub

    ' "Parco cliente": T1-0001 ticked in the pick list window (the row is still being edited when OK is pressed) is
    ' taken into the call and saved in nnchimat.
    <Fact>
    Public Sub ParcoCliente_MatricolaSpuntataNellaLista_SalvataInNnchimat()
        Using amb As New Ambiente
            Dim frm As FRMCSGCHI = NuovaChiamata(amb)
            Digita(frm, "edOp_codtchi", "1")
            NTSZOOM.ScelteTest = Nothing
            ' the pick list is the last form opened
            amb.AlDialogo(Of Form)(Sub(f)
                                       Dim fz As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                       fz.Controls.OfType(Of DataGridView)().First().Rows(0).Cells("xx_seleziona").Value = True
                                       fz.AcceptButton.PerformClick()
                                   End Sub)
            CType(Membro(frm, "cmdSelezionaMatr"), Button).PerformClick()
            Assert.Equal("T1-0001", frm.edOp_matric1.Text)
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.Equal("TORNIO1/T1-0001", amb.Valore("SELECT cm_codart || '/' || cm_matric FROM nnchimat WHERE cm_codchia = 1"))
        End Using
    End Sub
End Class
