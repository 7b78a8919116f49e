' Shows a lead's address and contact details in read-only style fields, with descriptions looked
' up for its state, account and destination. Init stores the menu, application and call parameters
' and picks the company. InitControls gives each edit field a translated caption, and InitEntity
' attaches the entity and subscribes to its events. InitEntity must run before the form loads,
' because both the Load handler and the extensions button read from oCleGchi. On load, the
' entity's lead code is looked up in LEADS and the fields are filled from the first row found.
#Region "Imports"

Imports System
Imports System.Data

Imports SytaVan.CLN__STD

#End Region

Partial Public Class FRMCSVDLE
    Inherits FRM__CHIL

#Region "Dichiarazioni"

    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP

#End Region

#Region "Init"

    ''' <summary>
    ''' A non-empty Ditta overrides the application's company: passing "" falls back to oApp.Ditta.
    ''' There is no Try here, so any failure propagates to the caller instead of returning False.
    ''' </summary>
    Public Function Init( _
                                    ByRef Menu As CLE__MENU, _
                                    ByRef Param As CLE__CLDP, _
                                    Optional ByVal Ditta As String = "", _
                                    Optional ByRef SharedControls As CLE__EVNT = Nothing _
                                    ) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        ' Size is read after InitializeComponent, so the designed size becomes the minimum: the
        ' user can enlarge the form but not shrink it.
        MinimumSize = Size

        Return True
    End Function

#End Region

#Region "Gestione Controlli"

    Public Overridable Sub InitControls()
        ' The False call is paired with the True call at the end, which still runs when a setup
        ' call throws, because the Catch handles the exception.
        InitControlsBeginEndInit(Me, False)

        Try

            ' Each caption comes from oApp.Tr, keyed by a numeric id with the Italian text as
            ' fallback. All ten fields get the same remaining arguments.
            edIndir.NTSSetParam(oMenu, oApp.Tr(Me, 129431272801074643, "Indirizzo"), 0, True)
            edCap.NTSSetParam(oMenu, oApp.Tr(Me, 129454543905329509, "C.A.P."), 0, True)
            edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129454544043289429, "Città"), 0, True)
            edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129454544119925149, "Provincia"), 0, True)
            edStato.NTSSetParam(oMenu, oApp.Tr(Me, 129454546953679324, "Stato"), 0, True)
            edTelef.NTSSetParam(oMenu, oApp.Tr(Me, 129454547121305314, "Telefono"), 0, True)
            edFaxtlx.NTSSetParam(oMenu, oApp.Tr(Me, 129636013041976728, "Fax"), 0, True)
            edCell.NTSSetParam(oMenu, oApp.Tr(Me, 129636013065031893, "Cellulare"), 0, True)
            edEmail.NTSSetParam(oMenu, oApp.Tr(Me, 129636013082813958, "E-mail"), 0, True)
            edContatt.NTSSetParam(oMenu, oApp.Tr(Me, 129636013099756233, "Contatto"), 0, True)

            ' Runs any script registered under "InitControls" once the fields are configured.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        oCleGchi = cleGchi
        ' Calling InitEntity more than once would attach GestisciEventiEntity again, so each event
        ' would be handled twice.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub
#End Region

#Region "Gestione Pulsanti"

    ''' <summary>
    ''' Only closes the form; nothing is saved here.
    ''' </summary>
    Public Overridable Sub cmdProcedi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProcedi.Click
        Try
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdEstensioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEstensioni.Click
        Dim clecldp As New CLE__CLDP
        Dim DatiEXT As DataSet = Nothing

        Try
            ' GetAnaext fills DatiEXT by reference. If no ANAEXT table comes back, the Tables
            ' lookup below throws and GestError reports it.
            oCleGchi.GetAnaext(DatiEXT)

            clecldp.Ditta = DittaCorrente
            clecldp.bAddNew = True
            clecldp.strNomProg = "BNCSGCHI"
            clecldp.strPar1 = "L"
            clecldp.dPar1 = 0
            clecldp.ctlPar1 = DatiEXT.Tables("ANAEXT")

            ' Opens FRM__ANEX as a child program, passing clecldp so it receives the extension
            ' table and the BNCSGCHI/"L" parameters.
            oMenu.RunChild("SytaVan", "FRM__ANEX", "", DittaCorrente, "", "BN__ANEX", clecldp, "", True, True)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub FRMCSVDLE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtbLeads As New DataTable
        Dim strDesczti As String = ""
        Dim lvRow As DataRow
        Dim pOK As Boolean

        Try
            ' ValCodiceDb validates lVdleCodlead against LEADS and fills dtbLeads. When it returns
            ' False, every field stays empty.
            pOK = oMenu.ValCodiceDb(oCleGchi.lVdleCodlead.ToString, _
                           DittaCorrente, _
                           "LEADS", _
                           "N", _
                           "", _
                           dtbLeads, "", "", "")

            If pOK Then

                ' Only the first returned row is used.
                lvRow = dtbLeads.Rows(0)
                lbDescr.Text = oApp.Tr(Me, 130990776420622739, " LEAD: ") & CStrSQL(NTSCStr(lvRow("le_codlead"))) & " - " & _
                               NTSCStr(lvRow("le_descr1"))
                edIndir.Text = NTSCStr(lvRow("le_indir"))
                edCap.Text = NTSCStr(lvRow("le_cap"))
                edCitta.Text = NTSCStr(lvRow("le_citta"))
                edProv.Text = NTSCStr(lvRow("le_prov"))
                edStato.Text = NTSCStr(lvRow("le_stato"))
                edTelef.Text = NTSCStr(lvRow("le_telef"))
                edFaxtlx.Text = NTSCStr(lvRow("le_faxtlx"))
                edCell.Text = NTSCStr(lvRow("le_cell"))
                edEmail.Text = NTSCStr(lvRow("le_email"))
                edContatt.Text = NTSCStr(lvRow("le_contatt"))
                edConto.Text = NTSCStr(lvRow("LE_CONTO"))
                edCoddest.Text = NTSCStr(lvRow("le_coddest"))

                'stato
                If NTSCStr(lvRow("le_stato")) <> "" Then
                    ' The state description is fetched only for a non-empty code. strDesczti is
                    ' reused by the later lookups, and each label is set only when its own lookup
                    ' succeeds.
                    If oMenu.ValCodiceDb(NTSCStr(lvRow("le_stato")), _
                                         DittaCorrente, _
                                         "TABSTAT", _
                                         "S", _
                                         strDesczti, Nothing, "", "", "") Then
                        lbDesstato.Text = strDesczti
                    End If
                End If

                ' An account code of 0 or one that doesn't convert to a positive number skips the
                ' lookup, so lbXxConto stays blank.
                If NTSCInt(lvRow.Item("LE_CONTO")) > 0 Then
                    If oMenu.ValCodiceDb(NTSCStr(lvRow.Item("LE_CONTO")), _
                                         DittaCorrente, _
                                         "ANAGRA", _
                                         "N", _
                                         strDesczti, Nothing, "", "", "") Then
                        lbXxConto.Text = strDesczti
                    End If
                End If

                If NTSCInt(lvRow.Item("le_coddest")) > 0 Then
                    ' The lead's account is passed along with the destination code, so the DESTDIV
                    ' lookup gets both values.
                    If oMenu.ValCodiceDb(NTSCStr(lvRow.Item("le_coddest")), _
                                         DittaCorrente, _
                                         "DESTDIV", _
                                         "N", _
                                         strDesczti, Nothing, NTSCStr(lvRow.Item("LE_CONTO")), "", "") Then
                        lbXxCoddest.Text = strDesczti
                    End If
                End If

                lvRow = Nothing

            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

#End Region

End Class
