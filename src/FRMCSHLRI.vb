' Shows the rows that oCleGchi.GetModRich returns for strCodart and lCodtaco, grouped by model and
' activity, and lets the user tick them through the xx_seleziona column. The caller sets oCleGchi,
' strCodart and lCodtaco and calls Init before showing the form, because Init is what runs
' InitializeComponent. On load the controls are configured, ckNoQta is restored from saved
' settings, and the table is bound to the grid through dcHlri; on closing ckNoQta is saved back.
' Confirm commits the ticks in dsHlri and sets bOk, which the caller reads after the form closes.
Partial Public Class FRMCSHLRI

    ''' <summary>
    ''' Becomes True only in cmdConferma_Click, so cancelling, closing the window or a failed load
    ''' all leave it False.
    ''' </summary>
    Public bOk As Boolean = False
    Public oCleGchi As CLECSGCHI
    Public dsHlri As DataSet
    Public dcHlri As New BindingSource
    Public strCodart As String = ""
    Public lCodtaco As Int32 = 0

    ''' <summary>
    ''' DittaCorrente takes Ditta when it is non-empty, otherwise oApp.Ditta; Param and
    ''' SharedControls are not used here. MinimumSize is copied from the designer size so the form
    ''' cannot shrink below its layout.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        If Ditta <> "" Then DittaCorrente = Ditta
        InitializeComponent()
        MinimumSize = Size
        Me.MinimizeBox = False
        Return True
    End Function

    Public Overridable Sub InitControls()
        Dim StrErrore As String
        ' The closing call with True sits outside the Try, so it still runs when one of the setup
        ' calls throws.
        InitControlsBeginEndInit(CType(Me, Control), False)
        Try
            ckNoQta.NTSSetParam(oMenu, oApp.Tr(Me, 130494719220927024, "Ignora le quantità"), "S", "N")
            grvHlri.NTSSetParam(oMenu, oApp.Tr(Me, 128230023157574793, "Griglia ricambi"))
            grvHlri.NTSAllowDelete = False
            grvHlri.NTSAllowInsert = False
            ' "S" and "N" are the checked and unchecked values that cmdSeleziona and
            ' cmdDeseleziona write into this column.
            xx_seleziona.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128589568045625000, "Seleziona"), "S", "N")
            nnm_codrich.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130494703929770807, "Modello"), "0", 4, 0, 9999)
            nnm_desrich.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703929780813, "Descr. modello"), , True)
            nnm_codtaco.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130494703929790820, "Attività"), "0", 4, 0, 9999)
            xx_codtaco.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703929800826, "Descr. attività"), , True)
            nnm_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703930048243, "Articolo"), , True)
            nnm_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703930058215, "Descr. articolo"), , True)
            nnm_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703930068213, "Descr. int. articolo"), , True)
            nnm_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703930078220, "Note"), , True)
            nnm_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130494703930088226, "UM"), , True)
            nnm_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130494703930098233, "Quantità"), "#,##0.00", 15)
            NTSScriptExec("InitControls", Me)
        Catch ex As Exception
            StrErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(CType(Me, Control), True)
    End Sub

    Public Overridable Sub FRMCSHLRI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Inizializzazione Controlli
            InitControls()

            ' The setting holds "-1" or "0", as written in FormClosing, and defaults to "0" when
            ' absent; CBool turns "-1" into True and "0" into False.
            ckNoQta.Checked = CBool(oMenu.GetSettingBus("BSCSHLRI", "RECENT", ".", "ckNoQta", "0", " ", "0"))

            ' Gestione menu contestuale
            GctlSetRoules()

            ' Inizializzazione Default values
            GctlApplicaDefaultValue(False)

            ' Caricamento dei dati di visualizzazione ed impostazione parametri Grid
            If Not oCleGchi.GetModRich(strCodart, lCodtaco, dsHlri) Then
                ' Exit Sub inside the Try still runs the Finally, so the cursor is reset even when
                ' loading fails and the form closes with bOk False.
                Close()
                Exit Sub
            End If

            ' The DataSet filled by GetModRich must contain a table named "NNMODRICH" for the grid
            ' to get rows.
            dcHlri.DataSource = dsHlri.Tables("NNMODRICH")
            grHlri.DataSource = dcHlri

            grvHlri.OptionsView.ShowFooter = False
            grvHlri.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
            ' The order of the two Group calls nests activity groups inside model groups;
            ' ExpandAllGroups then opens every group so all data rows are visible at once.
            nnm_desrich.Group()
            xx_codtaco.Group()

            grvHlri.ExpandAllGroups()
            grvHlri.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            Dim StrErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overridable Sub FRMCSHLRI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The value is written as "-1" or "0" so that the CBool read in the Load handler gives
            ' the same checked state back.
            oMenu.SaveSettingBus("BSCSHLRI", "RECENT", ".", "ckNoQta", IIf(ckNoQta.Checked, "-1", "0").ToString, " ", "NS.", "...", "...")
        Catch ex As Exception
            Dim StrErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdConferma_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConferma.Click
        Try
            ' Committing the pending edits makes the ticked values the rows' current state before
            ' the caller reads dsHlri.
            dsHlri.AcceptChanges()
            bOk = True
            Me.Close()
        Catch ex As Exception
            Dim StrErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnnulla.Click
        Try
            bOk = False
            Me.Close()
        Catch ex As Exception
            Dim StrErrore As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdSeleziona_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSeleziona.Click
        Dim StrErrore As String
        Dim i As Integer = 0

        Try
            ' Group rows have negative handles, so 0 to DataRowCount - 1 covers only the data rows,
            ' whether their groups are expanded or collapsed.
            For i = 0 To grvHlri.DataRowCount - 1
                grvHlri.SetRowCellValue(i, "xx_seleziona", "S")
            Next
        Catch ex As Exception
            StrErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdDeseleziona_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeseleziona.Click
        Dim StrErrore As String
        Dim i As Integer = 0

        Try
            ' Same loop as cmdSeleziona_Click, but it writes the unchecked value "N" into every
            ' data row.
            For i = 0 To grvHlri.DataRowCount - 1
                grvHlri.SetRowCellValue(i, "xx_seleziona", "N")
            Next
        Catch ex As Exception
            StrErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
