' Shows the details of one assistance contract in a child form, reading them through a CLECSGCHI
' entity. Init stores the menu, app, call parameters and current company, then builds the
' components. InitEntity must supply the entity before the form loads, because Load reads oCleGchi
' straight away. Load fills the fields from the first NNCONTRAS row and from NNRINNOVI. The shared
' bDacoAnnullato flag tells the caller whether the user confirmed, and every handler sends
' exceptions to GestError.
Option Strict On
Option Explicit On

Imports System

Imports Microsoft.VisualBasic

Imports SytaVan.CLN__STD

Public Class FRMCSDACO
    Inherits FRM__CHIL

    ''' <summary>
    ''' Shared with the caller, which reads bDacoAnnullato after the form closes to learn how it was
    ''' closed.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Always returns True. The fields are assigned before InitializeComponent runs, so the
    ''' designer-built controls start with a menu, an app and a company already set.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        '--- Setto oggetto MENU
        Me.oMenu = Menu

        '--- Setto oggetto APP
        Me.oApp = Me.oMenu.App

        '--- Param
        Me.oCallParams = Param

        '--- Setta la ditta corrente
        If Ditta <> "" Then
            ' A non-empty Ditta overrides the company; an empty string falls back to the
            ' application's current one.
            DittaCorrente = Ditta
        Else
            DittaCorrente = Me.oApp.Ditta
        End If

        GctlTipoDoc = ""

        '--- Inizializza i componenenti visuali
        InitializeComponent()

        ' Taken after InitializeComponent, so the form cannot be shrunk below its designed size.
        Me.MinimumSize = Me.Size

        Return True

    End Function

    Public Overridable Sub InitControls()

        ' Opens the init bracket that the call after End Try closes; that call runs even when a
        ' parameter call fails.
        InitControlsBeginEndInit(Me, False)

        Try

            edNote.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034455635408, "Note contratto"), 0)  'NOTE CONTRATTO
            edDtfcultf.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034456380658, "Data fatturato fino al"), True)
            edDatascan.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034456529708, "Data scadenza finale"), True)
            edStatus.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034456976858, "Status"), 0)
            edTipocon.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034457125908, "Tipo"), 0)
            edNntcnote.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034457424008, "Note tipo contratto"), 0)
            edCodtsla.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034458169258, "Tipo SLA"), "0") 'TIPO SLA
            edCodnntc.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129483034458616408, "Tipo contratto"), "0") 'TIPO DI CONTRATTO


            ' Runs any script hook for InitControls only after every control has its parameters.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)

    End Sub

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)

        oCleGchi = cleGchi
        ' Events raised by the entity are routed to GestisciEventiEntity from this point on.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    Public Overridable Sub FRMCSDACO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsRecordSet As DataSet = Nothing
        Dim drRecord As DataRow

        Try

            ' Set before anything else, so closing by any path except OK, or failing here, reports
            ' the form as cancelled.
            oCleGchi.bDacoAnnullato = True

            lbDescr.Text = oApp.Tr(Me, 130990776420622809, " DATI RELATIVI AL CONTRATTO DI ASSISTENZA N° ") & oCleGchi.lDacoNumcontr

            'setto i var che valorizzano i campi della maschera
            oCleGchi.DacoGetNnconstras(dsRecordSet)
            ' Uses the first row only; an empty table throws, the Catch reports it, and the
            ' remaining fields stay blank.
            drRecord = dsRecordSet.Tables("NNCONTRAS").Rows(0)
            edCodnntc.Text = NTSCStr(drRecord("nnc_codnntc"))
            lbXx_codnntc.Text = NTSCStr(drRecord("tb_desnntc"))
            edCodtsla.Text = NTSCStr(drRecord("tb_codtsla"))
            lbXx_codtsla.Text = NTSCStr(drRecord("tb_destsla"))
            edNntcnote.Text = NTSCStr(drRecord("tb_nntcnote"))
            Dim Tipocon As String = NTSCStr(drRecord("nnc_tipocon"))
            ' For example, "S" shows the sostitutivi/temporaneo text; any code not listed leaves
            ' the field unchanged.
            If Tipocon = "P" Then
                edTipocon.Text = oApp.Tr(Me, 129972067005716581, "Principale")
            ElseIf Tipocon = "S" Then
                edTipocon.Text = oApp.Tr(Me, 129972067005716582, "Sostitutivi/temporaneo")
            ElseIf Tipocon = "I" Then
                edTipocon.Text = oApp.Tr(Me, 129972067005716583, "Integrativo")
            End If
            Dim Status As String = NTSCStr(drRecord("nnc_status"))
            ' Same mapping approach for the six status codes; an unknown code leaves edStatus as
            ' it was.
            If Status = "C" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716575, "In corso")
            ElseIf Status = "A" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716576, "In corso di attivazione")
            ElseIf Status = "S" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716577, "Sospeso")
            ElseIf Status = "D" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716578, "Disdettato")
            ElseIf Status = "Z" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716579, "Scaduto")
            ElseIf Status = "X" Then
                edStatus.Text = oApp.Tr(Me, 129972067005716580, "Sostituito")
            End If

            edDatascan.Text = NTSCStr(drRecord("nnc_datascan"))
            edNote.Text = NTSCStr(drRecord("nnc_note"))

            drRecord = Nothing

            'setto il campo data fatturato fino al
            oCleGchi.DacoGetNnrinnovi(dsRecordSet)
            ' The data set is refilled with renewals, and the row count guard leaves the date
            ' empty when there are none.
            If dsRecordSet.Tables("NNRINNOVI").Rows.Count > 0 Then
                edDtfcultf.Text = NTSCStr(dsRecordSet.Tables("NNRINNOVI").Rows(0)("nnr_dtfcultf"))
            End If


        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            ' Cleared before Close so the caller sees a confirmation once the form is gone.
            oCleGchi.bDacoAnnullato = False

            Close()

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            ' Sets True again explicitly, even though Load already did, so this handler's result
            ' does not depend on Load.
            oCleGchi.bDacoAnnullato = True

            Close()

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
End Class
