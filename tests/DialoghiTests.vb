''' <summary>Dialogs whose own job no other test class covers: FRMCSSUPP (support operators/equipment of an activity).</summary>
Public Class DialoghiTests
    Implements IDisposable
    ''' <summary>
    ''' Number of the call that Prepara seeds and that ApriAttivita opens.
    ''' </summary>
    Private Const CHIA As Integer = 5
    ''' <summary>
    ''' Only messages are a field; each test builds its own Ambiente through Prepara inside a Using
    ''' block, because the seeded activity depends on the argument.
    ''' </summary>
    Private ReadOnly msg As New Messaggi

    Public Sub Dispose() Implements IDisposable.Dispose
        msg.Dispose()
    End Sub

    ' Call 5 with planned activity 40 (support slot 1 = operator 2, slot 2 = nOpinc2); organigram: 2 operator, 3 equipment.
    Private Function Prepara(ByVal nOpinc2 As Integer) As Ambiente
        ' Organig codes 2 and 3 carry two descriptions; the dialog labels are expected to join
        ' them with a space, for example code 3 gives "Muletto M3".
        Dim amb As New Ambiente
        amb.Esegui("INSERT INTO organig (codditt, og_codorga, og_descont, og_descont2) VALUES (@p0, 2, 'Luigi', 'Bianchi'), (@p0, 3, 'Muletto', 'M3')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtchi (codditt, tb_codtchi, tb_destchi) VALUES (@p0, 1, 'Guasto')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO tabtaco (codditt, tb_codtaco, tb_destaco) VALUES (@p0, 1, 'Intervento')", Ambiente.DITTA)
        amb.Esegui("INSERT INTO nnchiam (codditt, op_codchia, op_codlead, op_prior, op_datchia, op_oggetto, op_codtchi, op_status, op_opinc) " &
                   "VALUES (@p0, @p1, 7, 1, '2026-12-10 09:00:00', 'Stampante rotta', 1, 'A', 1)", Ambiente.DITTA, CHIA)
        ' Support slot 1 is always operator 2, and slot 2 takes nOpinc2: 0 leaves it empty, while
        ' 99 is a code absent from organig.
        amb.Esegui("INSERT INTO attprevc (codditt, ap_codattp, ap_codchia, ap_dataprev, ap_codtaco, ap_opinc, ap_oggetto, ap_opinc1, ap_opinc2) " &
                   "VALUES (@p0, 40, @p1, '2026-12-11 00:00:00', 1, 1, 'Riparazione', 2, @p2)", Ambiente.DITTA, CHIA, nOpinc2)
        Return amb
    End Function

    ' The call opened on its activity page, with activity 40 loaded.
    Private Shared Function ApriAttivita(ByVal amb As Ambiente) As FRMCSGCHI
        Dim frm As FRMCSGCHI = amb.Avvia(Of FRMCSGCHI)("/param:APRI;" & CHIA)
        ' Switches the call's tab control to page 1, the activity page, and DoEvents lets the
        ' pending messages of that switch run before the form is returned.
        CType(frm.Controls.Find("tsGchi", True)(0), NTSTabControl).SelectedTabPageIndex = 1
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Supporto_OperatoriVerificatiInOrganig_TornanoNellAttivitaEDopoIlSalvataggioNelDatabase()
        Using amb As Ambiente = Prepara(0)
            Dim frm As FRMCSGCHI = ApriAttivita(amb)
            Dim strLabel1 As String = Nothing, strLabel5 As String = Nothing
            ' Setting Text does not raise validation, so the handler calls edOpinc5_Validated
            ' itself before reading the label of slot 5.
            amb.AlDialogo(Of FRMCSSUPP)(Sub(d)
                           strLabel1 = d.lbDesopinc1.Text
                           d.edOpinc5.Text = "3"
                           d.edOpinc5_Validated(d.edOpinc5, EventArgs.Empty)
                           strLabel5 = d.lbDesopinc5.Text
                           d.cmdOk.PerformClick()
                       End Sub)
            ' The support button on the activity page shows FRMCSSUPP, which the registered
            ' handler then answers.
            CType(frm.Controls.Find("cmdApSupp", True)(0), Button).PerformClick()

            Assert.Equal("Luigi Bianchi", strLabel1)
            Assert.Equal("Muletto M3", strLabel5)
            ' OK writes the slots back into the ATTIVIT row of the shared dataset, before anything
            ' is saved.
            Dim drAtt As DataRow = frm.oCleGchi.dsShared.Tables("ATTIVIT").Rows(0)
            Assert.Equal(2, CInt(drAtt!ap_opinc1))
            Assert.Equal(3, CInt(drAtt!ap_opinc5))
            ' Yes answers the save confirmation.
            amb.Risposte.Enqueue(DialogResult.Yes)
            frm.tlbSalva_ItemClick(frm, Nothing)
            Assert.DoesNotContain("[MSG Error]", msg.Testo)
            ' After saving, slots 5 and 1 hold 3 and 2 in the database.
            Assert.Equal(3L, CLng(amb.Valore("SELECT ap_opinc5 FROM attprevc WHERE ap_codattp = 40")))
            Assert.Equal(2L, CLng(amb.Valore("SELECT ap_opinc1 FROM attprevc WHERE ap_codattp = 40")))
        End Using
    End Sub

    <Fact>
    Public Sub Supporto_CodiceAssenteInOrganig_TornaAZeroConErrore_EAnnullaLasciaLAttivita()
        ' Slot 2 is seeded with 99, which organig does not contain.
        Using amb As Ambiente = Prepara(99)
            Dim frm As FRMCSGCHI = ApriAttivita(amb)
            Dim strPreset As String = Nothing, strDigitato As String = Nothing
            amb.AlDialogo(Of FRMCSSUPP)(Sub(d)
                           strPreset = d.edOpinc2.Text
                           ' Code 55 is typed into slot 7; it is also absent from organig.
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
            ' Cancel leaves the activity row at 99 in slot 2 and 0 in slot 7, even though the
            ' dialog showed 0 in both and reported both.
            Assert.Equal(99, CInt(drAtt!ap_opinc2))
            Assert.Equal(0, CInt(drAtt!ap_opinc7))
        End Using
    End Sub
End Class
