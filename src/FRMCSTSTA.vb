' Dialog that lets the user choose one of three report types and hands the choice back through
' public fields. Init must run first, since it builds the controls and sets the oApp and oMenu
' that Load and the handlers use. Load sets up captions, rules and defaults. OK maps the checked
' option to nTstaReport and sets bOk; Cancel clears bOk. Both close the form so the caller can
' read the fields.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP

Partial Public Class FRMCSTSTA
    Inherits SytaVan.FRM__CHIL

    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP
    'Variabili di stato
    Public bOk As Boolean = False
    'Variabile che determina il tipo di report da stampare
    Public nTstaReport As Integer = 0

#Region " Init Methods "

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        '--- Inserita inizializzazione controlli (se uso frmPopup) ---
        InitializeComponent()

        ' Definisce dimensione minima di ridimensionamento
        Me.MinimumSize = Me.Size

        Init = True
    End Function

#End Region

#Region " InitControls Methods "

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)

        ' Errors are caught here so the closing InitControlsBeginEndInit(Me, True) below still
        ' runs.
        Try
            Me.opTipo2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129657362686794811, "Stampa consuntivo attività"), "S")
            Me.opTipo1.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129657362686950983, "Stampa rapporto di intervento (tutti)"), "S")
            Me.opTipo0.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129657362687107155, "Stampa rapporto di intervento"), "S")

            'lancio script di after Init Controls
            NTSScriptExec("InitControls", Me, Nothing)

        Catch objErr As Exception
            Dim strError As String = GestError(objErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

#End Region

#Region " InitEntity Methods "

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        oCleGchi = cleGchi

        ' Each call adds another handler, so entity events reach GestisciEventiEntity once per
        ' call.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

#End Region

#Region " Control Methods (Lista) "

    Public Overridable Sub FRMCSTSTA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.InitControls()
            Me.GctlSetRoules()

            Me.GctlApplicaDefaultValue(False)
        Catch objErr As Exception
            Dim strError As String = GestError(objErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' The three checks are independent; with none checked, nTstaReport keeps its previous
            ' value (0 at first). For example, opTipo1 checked gives 2.
            If Me.opTipo0.Checked Then
                Me.nTstaReport = 1
            End If
            If Me.opTipo1.Checked Then
                Me.nTstaReport = 2
            End If
            If Me.opTipo2.Checked Then
                Me.nTstaReport = 3
            End If
            Me.bOk = True
            Me.Close()
        Catch objErr As Exception
            Dim strError As String = GestError(objErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' nTstaReport is left unchanged here; bOk = False is what marks the dialog as
            ' cancelled.
            Me.bOk = False
            Me.Close()
        Catch objErr As Exception
            Dim strError As String = GestError(objErr, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

End Class
