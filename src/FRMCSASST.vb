' Shows a child dialog where the user picks a new status code for a call held in a CLECSGCHI
' entity, then writes that choice back into the entity. Init stores the menu, application, call
' parameters and company, and builds the controls. InitEntity must supply the entity before the
' form loads, because Load and InitControls read it. On load the combo is filled with status
' codes, leaving out the current one unless the call is being closed, and the label shows the
' current status. OK stores the selected code in strAsstStatus, while Cancel stores an empty
' string.
Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__BASE


Partial Public Class FRMCSASST
    Inherits FRM__CHIL

#Region "Dichiarazioni"
    ''' <summary>
    ''' Entity shared with the caller, which receives the dialog's result through its strAsstStatus
    ''' field.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP


    ''' <summary>
    ''' Shadows the base Init. An empty Ditta falls back to the application's company. Returns True
    ''' unless an exception escapes.
    ''' </summary>
    Public Shadows Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' Inizializzazioni
        oMenu = Menu
        ' Reading oMenu.App means Menu must not be Nothing.
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        '.GCTLTIPODOC = TIPO DOCUMENTO DA CHIEDERE PER FARE IL CONFIRM DEI CHILD
        GctlTipoDoc = ""

        ' The components are built after the fields are set, and MinimumSize then takes the
        ' designer size, so the window can grow but not shrink below it.
        Me.InitializeComponent()

        ' Setta la dimensione dinamica della maschera
        Me.MinimumSize = Me.Size

        Return True

    End Function

#End Region

#Region "Inizializzazione Controlli"
    Public Overridable Sub InitControls()

        ' The current status is captured here so that its own row can be left out of the combo.
        Dim strStatApp As String = oCleGchi.strAsstStatus
        Dim dt As New DataTable()

        InitControlsBeginEndInit(Me, False)

        Try
            '------ ELIMINAZIONE STATUS DALLA COMBO
            If oCleGchi.bChiusuraChiamata = True Then
                ' When the call is being closed, no code matches the empty string, so all twelve
                ' rows are added and "C" stays available for the preselection in Load.
                strStatApp = "" ' DI CONSEGUENZA CARICO TUTTI GLI STATUS DELLA COMBO
            End If
            '------ CARICAMENTO DELLO STATUS NELLA COMBO CON SEQ E DESCRIZIONE *** INIZIO ***
            dt.Columns.Add("cod", GetType(System.String))
            dt.Columns.Add("val", GetType(System.String))
            ' For example, a current status of "E" yields eleven rows, with "E" missing, so the
            ' user has to pick a different value.
            If strStatApp <> "D" Then dt.Rows.Add("D", "Da verificare")
            If strStatApp <> "A" Then dt.Rows.Add("A", "Aperto/da trattare")
            If strStatApp <> "E" Then dt.Rows.Add("E", "In esecuzione")
            If strStatApp <> "H" Then dt.Rows.Add("H", "In attesa di ricevimento apparecchio")
            If strStatApp <> "I" Then dt.Rows.Add("I", "In attesa spedizione/riconsegna apparecchio")
            If strStatApp <> "O" Then dt.Rows.Add("O", "Sospeso in attesa di risposta")
            If strStatApp <> "S" Then dt.Rows.Add("S", "Sospeso/da riprendere")
            If strStatApp <> "Q" Then dt.Rows.Add("Q", "Ordinare ricambi")
            If strStatApp <> "R" Then dt.Rows.Add("R", "In attesa di ricambi")
            If strStatApp <> "C" Then dt.Rows.Add("C", "Chiuso con successo")
            If strStatApp <> "Z" Then dt.Rows.Add("Z", "Chiuso/non riparato")
            If strStatApp <> "B" Then dt.Rows.Add("B", "Altro")
            ' Marks the added rows as unchanged before the table is bound as the data source.
            dt.AcceptChanges()
            ' The combo caption is translated through Tr using its numeric key.
            cbStatus.NTSSetParam(oApp.Tr(Me, 129848425137950068, "Status"))
            cbStatus.DataSource = dt
            cbStatus.ValueMember = "cod"
            cbStatus.DisplayMember = "val"
            '------ CARICAMENTO DELLO STATUS NELLA COMBO CON SEQ E DESCRIZIONE *** FINE ***

            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' Errors are logged and shown by GestError, and the EndInit call below still runs
            ' afterwards.
            Dim strErr As String = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub
#End Region

#Region "Inizializzazione Entità"
    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)

        oCleGchi = cleGchi
        ' Routes the entity's RemoteEvent to GestisciEventiEntity for as long as this form holds
        ' the entity.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub
#End Region


#Region "Eventi Maschera"

    Public Overridable Sub FRMCSASST_Load(
        ByVal sender As Object,
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' The label's designer text serves as a prefix, and the translated current status is
        ' appended to it.
        Dim strDescr As String = lbDescr.Text 'LO STATUS ATTUALE E' -->
        Dim strStatoCorr As String


        Try

            InitControls()

            strStatoCorr = oCleGchi.strAsstStatus
            ' A code outside these twelve leaves the prefix text unchanged.
            If strStatoCorr = "D" Then
                strDescr &= oApp.Tr(Me, 130990776420622709, "'Da verificare'")
            ElseIf strStatoCorr = "A" Then
                strDescr &= oApp.Tr(Me, 130990776420622710, "'Aperto/da trattare'")
            ElseIf strStatoCorr = "E" Then
                strDescr &= oApp.Tr(Me, 130990776420622711, "'In esecuzione'")
            ElseIf strStatoCorr = "H" Then
                strDescr &= oApp.Tr(Me, 130990776420622712, "'In attesa di ricevimento apparecchio'")
            ElseIf strStatoCorr = "I" Then
                strDescr &= oApp.Tr(Me, 130990776420622713, "'In attesa spedizione/riconsegna apparecchio'")
            ElseIf strStatoCorr = "O" Then
                strDescr &= oApp.Tr(Me, 130990776420622714, "'Sospeso in attesa di risposta'")
            ElseIf strStatoCorr = "S" Then
                strDescr &= oApp.Tr(Me, 130990776420622715, "'Sospeso/da riprendere'")
            ElseIf strStatoCorr = "Q" Then
                strDescr &= oApp.Tr(Me, 130990776420622716, "'Ordinare ricambi'")
            ElseIf strStatoCorr = "R" Then
                strDescr &= oApp.Tr(Me, 130990776420622717, "'In attesa di ricambi'")
            ElseIf strStatoCorr = "C" Then
                strDescr &= oApp.Tr(Me, 130990776420622718, "'Chiuso con successo'")
            ElseIf strStatoCorr = "Z" Then
                strDescr &= oApp.Tr(Me, 130990776420622719, "'Chiuso/non riparato'")
            ElseIf strStatoCorr = "B" Then
                strDescr &= oApp.Tr(Me, 130990776420622720, "'Altro'")
            End If
            lbDescr.Text = strDescr

            ' When closing a call that is not already "C", the combo is preselected to "C", which
            ' the full list built in InitControls guarantees is present.
            If oCleGchi.bChiusuraChiamata = True And oCleGchi.strAsstStatus <> "C" Then
                cbStatus.SelectedValue = "C"
            End If

            ' GctlSetRoules runs after the combo has its starting value.
            GctlSetRoules()


        Catch ex As Exception
            Dim strErr As String = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdOk.Click

        Try

            ' The first confirmation is skipped when the call is being closed.
            If oCleGchi.bChiusuraChiamata = False Then
                If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129848448335408032, "Attenzione!" + vbNewLine + "Confermare il cambio dello status della Chiamata in '|" + cbStatus.Text + "|'?")) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Reaching this point with an unchanged code needs a second explicit Yes, because the
            ' prompt defaults to No.
            If oCleGchi.strAsstStatus = cbStatus.SelectedValue Then
                If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129875054779949107, "Attenzione!" + vbNewLine + "Si è deciso di NON cambiare lo status della Chiamata." + vbNewLine + "Confermare ugualmente?")) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            ' The chosen code is written back for the caller before the form closes.
            oCleGchi.strAsstStatus = cbStatus.SelectedValue
            Me.Close()

        Catch ex As Exception
            Dim strErr As String = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdAnnulla.Click

        Try
            ' An empty status is what the entity holds after a cancel.
            oCleGchi.strAsstStatus = ""
            Me.Close()
        Catch ex As Exception
            Dim strErr As String = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
#End Region


End Class
