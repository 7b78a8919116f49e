' Shows a read-only view of one serial number's master data and of the contract rows linked to it.
' The caller runs Init first, then InitEntity to attach the CLECSGCHI object, and only then shows
' the form, because Load calls that object. On Load the form configures and disables the controls,
' fills the header from the first NNMATRICS row, then opens the NNCONTRAS table into dsVdmg and
' binds it to the grid through dcVdmg. If no serial row exists, or the open call returns False,
' the form closes itself. The extensions button passes the ANAEXT table to a child form, and
' closing disposes the dataset and binding source.
Imports SytaVan.CLN__STD


Partial Public Class FRMCSVDMG

    ''' <summary>
    ''' Entity that supplies every piece of data this form shows; it stays Nothing until InitEntity
    ''' runs.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Created here and filled by VdmgApri; FormClosed disposes it.
    ''' </summary>
    Public dsVdmg As DataSet = New System.Data.DataSet
    Public dcVdmg As BindingSource = New System.Windows.Forms.BindingSource
    Public dttVdmg As DataTable = Nothing
    Public dtrVdmg As DataRow() = Nothing

    ''' <summary>
    ''' Always returns True. The optional SharedControls argument is not used in this method.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                         Optional ByVal Ditta As String = "", _
                         Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' DITTA CORRENTE
        If Ditta <> "" Then
            ' A non-empty Ditta argument overrides the application's current company; an empty
            ' string falls back to oApp.Ditta.
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        '--
        ' Inizializzo tutto
        '--
        GctlTipoDoc = ""

        Me.InitializeComponent()
        ' Runs after InitializeComponent so the designer size becomes the minimum, and the user
        ' cannot shrink the form below its layout.
        Me.MinimumSize = Me.Size

        Return True

    End Function

    ''+-Inizializza i controlli del Form-+''
    Public Overridable Sub InitControls()
        'disabilito i repaint del form
        InitControlsBeginEndInit(Me, False)

        ' Any error while setting up controls goes to GestError, and the repaint is still
        ' re-enabled after the Try block.
        Try

            '    Inizializzo i controlli che normalmente sono gestiti da un SQL (vedi struttura su menu strutture)
            '
            edNote.NTSSetParam(oMenu, oApp.Tr(Me, 129466375928904947, "Note"), 0)
            edQuant.NTSSetParam(oMenu, oApp.Tr(Me, 129466375929375422, "Quantità"), oApp.FormatImporti)
            ' Operator code is numeric, defaults to "0", takes up to 9 digits and is limited to
            ' the range 0 to 999999999.
            edIncarass.NTSSetParam(oMenu, oApp.Tr(Me, 129466375929532247, "Operatore incaricato"), "0", 9, 0, 999999999)
            edDatman2.NTSSetParam(oMenu, oApp.Tr(Me, 129466375929689072, "Data ultima attività/manutenzione 1 e 2"), True)
            edDtacqf.NTSSetParam(oMenu, oApp.Tr(Me, 129466375929845897, "Data acquisto dal fornitore"), True)
            edDatman1.NTSSetParam(oMenu, oApp.Tr(Me, 129466375930002722, "/"), True)
            edDtrilascio.NTSSetParam(oMenu, oApp.Tr(Me, 129466375930159547, "Data rilascio/installazione"), True)

            grvVdmg.NTSSetParam(oMenu, oApp.Tr(Me, 129466375921690997, "Matricole"))

            nnc_numcontr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129466375921847822, "N° contratto"), "0", 9, 0, 999999999)
            nnc_clifor.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466375922004647, "Tipo soggetto"), 0, True)
            nnc_conto.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129466375922161472, "Cliente/Fornitore"), "0", 9, 0, 999999999)
            an_descr1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466375922318297, "Descr. cliente/fornitore"), 0, True)
            nnc_datascan.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129466375922475122, "Dt scad. contr."), True)
            nnc_status.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466375922631947, "Status"), 0, True)
            nnr_datascad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129466375922788772, "Dt scad. att."), True)
            nnc_codnntc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129466375922945597, "Tipo contratto"), "0", 9, 0, 999999999)
            tb_desnntc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466375923102422, "Descr. tipo contr."), 0, True)
            nnc_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129466375923259247, "Note"), 0, True)

            '    Sovrascrivo i parametri del ciclo di vita per disabilitare le funzioni di selezione/annullamento/eliminazione
            '    (da SUBENTITY dei contratti)
            '
            grvVdmg.NTSAllowDelete = False
            ' Insert, update and delete are all switched off and the grid is disabled, so the
            ' contract rows can only be viewed.
            grvVdmg.NTSAllowInsert = False
            grvVdmg.NTSAllowUpdate = False
            grvVdmg.Enabled = False

            '-- Disabilito i controlli di testata
            '
            edNote.Enabled = False
            ' The header fields are disabled as well, so nothing on this form can be edited and
            ' there is nothing to save.
            edQuant.Enabled = False
            edIncarass.Enabled = False
            edDatman2.Enabled = False
            edDtacqf.Enabled = False
            edDatman1.Enabled = False
            edDtrilascio.Enabled = False

            'SCRIPT SUL FORM
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        'abilito i repaint del form
        InitControlsBeginEndInit(Me, True)
    End Sub


    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)

        ' Load depends on this reference, so this call must happen before the form is shown.
        oCleGchi = cleGchi

        ' Each call adds one more subscription to RemoteEvent.
        AddHandler oCleGchi.RemoteEvent, AddressOf Me.GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMCSVDMG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dsMatric As DataSet = Nothing

        Try

            '-- Chiamata da GCHI... Recupero dati anagrafici matricola da NNMATRICS
            '
            InitControls()

            '-- carica riga su ANAMATR
            '
            Call oCleGchi.VdmgGetNnmatrics(dsMatric)
            ' Relies on VdmgGetNnmatrics having filled dsMatric with an NNMATRICS table. If it did
            ' not, the access throws and the Catch block handles it.
            If dsMatric.Tables("NNMATRICS").Rows.Count = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129466370995342393, "Non esistono dati in 'Anagrafica matricole'" & vbCrLf & _
                                                              "relativi all'articolo '|" & oCleGchi.strVdmgCodart & _
                                                              "|'" & vbCrLf & "e alla matricola '|" & _
                                                              oCleGchi.strVdmgMatric & "|'." & vbCrLf & _
                                                              "Visualizzazione dati matricola/garanzia non possibile."))

                ' Load exits straight after Close, so the contract data is never opened when no
                ' serial row exists.
                Me.Close()
                Exit Sub
            Else

                ' Only the first row is used, even if the query returns several.
                With dsMatric.Tables("NNMATRICS").Rows(0)
                    lbCodart.Text = oApp.Tr(Me, 130990774543343245, " ARTICOLO: ") & CStrSQL(NTSCStr(.Item("rl_codart"))) & NTSCStr(.Item("ar_descr"))
                    lbMatric.Text = oApp.Tr(Me, 130990774543343246, " MATRICOLA: ") & CStrSQL(NTSCStr(.Item("rl_matric")))
                    edDtrilascio.Text = NTSCStr(.Item("rl_dtrilascio"))
                    edDatman1.Text = NTSCStr(.Item("rl_datman1"))
                    edDatman2.Text = NTSCStr(.Item("rl_datman2"))
                    edDtacqf.Text = NTSCStr(.Item("rl_dtacqf"))
                    edIncarass.Text = NTSCStr(.Item("rl_incarass"))
                    ' Trim removes the joining space when one or both description parts are empty.
                    lbXx_incarass.Text = Trim(NTSCStr(.Item("og_descont")) & " " & NTSCStr(.Item("og_descont2")))
                    edQuant.Text = NTSCStr(.Item("rl_quant"))
                    edNote.Text = NTSCStr(.Item("rl_note"))
                End With
            End If

            '-- apro lo stream e carico i dati
            '
            If Not oCleGchi.VdmgApri(DittaCorrente, dsVdmg) Then
                ' When VdmgApri returns False the form closes with no binding set.
                Me.Close()
                Exit Sub
            End If
            ' The grid shows the NNCONTRAS table through the binding source, so the dataset must
            ' contain a table with that exact name.
            Me.dcVdmg.DataSource = dsVdmg.Tables("NNCONTRAS")
            Me.grVdmg.DataSource = dcVdmg

            '-- Applica le regole allo stream
            '
            Call GctlSetRoules()

            ' The cursor is reset on both the success path and the error path.
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub FRMCSVDMG_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any error during disposal is swallowed, so closing the form always completes.
        Try
            '-- Rilascio risorse utilizzate
            '
            dcVdmg.Dispose()
            dsVdmg.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Public Overridable Sub cmdEstensioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEstensioni.Click
        Dim paramAnex As New CLE__CLDP
        Dim ds As DataSet = Nothing
        Try
            ' Loads the ANAEXT table into ds, which is passed on to the child form below.
            oCleGchi.GetAnaext2(ds)

            paramAnex.Ditta = DittaCorrente
            paramAnex.bAddNew = True
            paramAnex.strNomProg = "BNCSGCHI"
            paramAnex.strPar1 = "M"
            paramAnex.dPar1 = 0
            ' The child form receives the table object itself through ctlPar1.
            paramAnex.ctlPar1 = ds.Tables("ANAEXT")

            oMenu.RunChild("SytaVan", "FRM__ANEX", "", _
                DittaCorrente, "", "BN__ANEX", paramAnex, "", _
                True, True)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''+-Eventi Tasti-+''
    Public Overridable Sub cmdProcedi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProcedi.Click
        Try
            ' Only closes the form, because every field is read-only and there is nothing to
            ' commit.
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
