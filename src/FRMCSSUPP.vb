' Dialog for entering up to eight support-operator codes. Each code is checked against the ORGANIG
' table for the current company, and the matching description is shown beside its field. Init
' stores the menu, the application and the call parameters, chooses the company and builds the
' controls. The Load handler then configures the eight numeric fields and runs each validation
' once, so the labels reflect any codes already present. F5 and the zoom button open a lookup for
' the relevant field and send the chosen code back through that field's own validation handler.
' cmdOk sets bOk before closing, so the caller can tell a confirmation from a cancel. Every
' handler and helper except Init catches exceptions and passes them to GestError.
Imports System.Windows.Forms
Imports SytaVan.CLN__STD

Partial Public Class FRMCSSUPP
    Inherits SytaVan.FRM__CHIL
    ''' <summary>
    ''' Entity whose RemoteEvent is subscribed in Init; it must be assigned before Init runs,
    ''' because the AddHandler there needs a live instance.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    ''' <summary>
    ''' Call parameters kept from Init; cmdZoomOpinc_Click and Zoom declare locals with the same
    ''' name, which hide this field inside those methods.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Starts False and becomes True only in cmdOk_Click, just before closing; cancelling or
    ''' closing the window any other way leaves it False for the caller to read after the form
    ''' closes.
    ''' </summary>
    Public bOk As Boolean = False

    ''' <summary>
    ''' Must be called before the form is shown, because InitializeComponent runs here and Load
    ''' depends on the controls it creates. SharedControls is accepted but not used by this code,
    ''' and the function always returns True when nothing throws.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        'personalizzazione di inizializzazione form prima di FRM_BASE
        oMenu = Menu
        ' The application object comes from the menu, so Menu must not be Nothing.
        oApp = oMenu.App
        oCallParams = Param

        ' An explicit company wins; with Ditta = "" the application's current company is used, and
        ' every ORGANIG lookup and zoom below runs against DittaCorrente.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        'inizializzazione browse
        Call InitializeComponent()
        ' Fixes the minimum size at the size the designer produced, so the user can enlarge the
        ' dialog but not shrink it below its layout.
        Me.MinimumSize = Me.Size

        ' From here on, events raised by the entity reach GestisciEventiEntity for the life of the
        ' form.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

        Init = True

    End Function

    ''' <summary>
    ''' Configures the eight operator fields between InitControlsBeginEndInit(Me, False) and (Me,
    ''' True); the closing call sits outside the Try, so it still runs when a setup step throws and
    ''' the error has been reported.
    ''' </summary>
    Public Overridable Sub InitControls()

        Call InitControlsBeginEndInit(Me, False)

        Try

            ' Each field gets a translated caption, a default of "0" and nine digits limited to
            ' 0–999999999; the validation handlers treat 0 as an empty slot.
            edOpinc1.NTSSetParam(oMenu, oApp.Tr(Me, 130512874667930039, "Operatore in supporto 1"), "0", 9, 0, 999999999)

            edOpinc2.NTSSetParam(oMenu, oApp.Tr(Me, 130512738348468182, "Operatore in supporto 2"), "0", 9, 0, 999999999)

            edOpinc3.NTSSetParam(oMenu, oApp.Tr(Me, 130512738361620113, "Operatore in supporto 3"), "0", 9, 0, 999999999)

            edOpinc4.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514508, "Operatore in supporto 4"), "0", 9, 0, 999999999)

            edOpinc5.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514501, "Operatore in supporto 5"), "0", 9, 0, 999999999)

            edOpinc6.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514502, "Operatore in supporto 6"), "0", 9, 0, 999999999)

            edOpinc7.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514503, "Operatore in supporto 7"), "0", 9, 0, 999999999)

            edOpinc8.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514504, "Operatore in supporto 8"), "0", 9, 0, 999999999)

            ' The same flag is set on all eight fields, so each one behaves the same way under the
            ' zoom logic.
            edOpinc1.NTSForzaVisZoom = True
            edOpinc2.NTSForzaVisZoom = True
            edOpinc3.NTSForzaVisZoom = True
            edOpinc4.NTSForzaVisZoom = True
            edOpinc5.NTSForzaVisZoom = True
            edOpinc6.NTSForzaVisZoom = True
            edOpinc7.NTSForzaVisZoom = True
            edOpinc8.NTSForzaVisZoom = True

            ' The script hook runs after all fields are configured and before EndInit, so anything
            ' it does sees the final field settings.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Call InitControlsBeginEndInit(Me, True)


    End Sub




    ''' <summary>
    ''' Order matters: InitControls must configure the fields before they are validated, and
    ''' GctlSetRoules runs last, after the labels are filled.
    ''' </summary>
    Public Overridable Sub FRMCSSUPP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            InitControls()

            ' Running each validation once fills the description labels for codes already in the
            ' fields; a field holding 0 just has its label cleared. Passing Nothing for the event
            ' arguments works because the handlers never read them.
            Call edOpinc1_Validated(edOpinc1, Nothing)
            Call edOpinc2_Validated(edOpinc2, Nothing)
            Call edOpinc3_Validated(edOpinc3, Nothing)
            Call edOpinc4_Validated(edOpinc4, Nothing)
            Call edOpinc5_Validated(edOpinc5, Nothing)
            Call edOpinc6_Validated(edOpinc6, Nothing)
            Call edOpinc7_Validated(edOpinc7, Nothing)
            Call edOpinc8_Validated(edOpinc8, Nothing)

            GctlSetRoules()

        Catch ex As System.Exception

            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    ''' <summary>
    ''' Only a bare F5 opens the lookup; any combination with Ctrl, Alt or Shift is ignored here.
    ''' </summary>
    Public Overridable Sub FRMCSSUPP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Call Zoom()
                ' Marking the key handled keeps F5 from being processed further once the lookup
                ' has run.
                e.Handled = True
            End If

        Catch ex As System.Exception

            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Confirms the dialog. The last edited control is validated first, so a code typed in the
    ''' focused field is checked before bOk is set.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            ' If this validation throws, the Catch reports it, bOk stays False and the form stays
            ' open.
            ValidaLastControl()
            bOk = True
            Me.Close()

        Catch ex As System.Exception

            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    ''' <summary>
    ''' Closes without touching bOk, so the caller sees False.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            Me.Close()

        Catch ex As System.Exception

            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the code in field 1 to a description. A zero code clears the label and skips the
    ''' lookup. A code that ValCodiceDb rejects is reset to "0", its label is cleared and an error
    ''' is shown. A valid code fills the label from the first returned row.
    ''' </summary>
    Public Overridable Sub edOpinc1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc1.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc1.Text) = 0 Then
                lbDesopinc1.Text = ""
                Exit Sub
            End If

            ' ValCodiceDb fills oDataTable with the matching ORGANIG row for DittaCorrente; the
            ' row is read only after it reports success.
            If Not oMenu.ValCodiceDb(edOpinc1.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc1.Text = "0"
                lbDesopinc1.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997372, "Operatore in supporto 1 inesistente"))
                Exit Sub
            End If

            ' Example: og_descont "A" and og_descont2 "B" give "A B"; an empty second part leaves
            ' a trailing space.
            lbDesopinc1.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            ' The Finally block empties the table on every exit path, including the early Exit Sub
            ' branches and the Catch.
            oDataTable.Clear()

        End Try
    End Sub
    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 2 and lbDesopinc2.
    ''' </summary>
    Public Overridable Sub edOpinc2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc2.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc2.Text) = 0 Then
                lbDesopinc2.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc2.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc2.Text = "0"
                lbDesopinc2.Text = ""
                ' Only the message key and text differ from field 1; the reset to "0" keeps the
                ' field in its empty state.
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739694183832, "Operatore in supporto 2 inesistente"))
                Exit Sub
            End If

            lbDesopinc2.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 3 and lbDesopinc3.
    ''' </summary>
    Public Overridable Sub edOpinc3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc3.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc3.Text) = 0 Then
                lbDesopinc3.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc3.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc3.Text = "0"
                lbDesopinc3.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739992145355, "Operatore in supporto 3 inesistente"))
                Exit Sub
            End If

            lbDesopinc3.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub
    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 4 and lbDesopinc4.
    ''' </summary>
    Public Overridable Sub edOpinc4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc4.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc4.Text) = 0 Then
                lbDesopinc4.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc4.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc4.Text = "0"
                lbDesopinc4.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512740247834953, "Operatore in supporto 4 inesistente"))
                Exit Sub
            End If

            lbDesopinc4.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 5 and lbDesopinc5.
    ''' </summary>
    Public Overridable Sub edOpinc5_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc5.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc5.Text) = 0 Then
                lbDesopinc5.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc5.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc5.Text = "0"
                lbDesopinc5.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997373, "Operatore in supporto 5 inesistente"))
                Exit Sub
            End If

            lbDesopinc5.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 6 and lbDesopinc6.
    ''' </summary>
    Public Overridable Sub edOpinc6_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc6.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc6.Text) = 0 Then
                lbDesopinc6.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc6.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc6.Text = "0"
                lbDesopinc6.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997374, "Operatore in supporto 6 inesistente"))
                Exit Sub
            End If

            lbDesopinc6.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 7 and lbDesopinc7.
    ''' </summary>
    Public Overridable Sub edOpinc7_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc7.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc7.Text) = 0 Then
                lbDesopinc7.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc7.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc7.Text = "0"
                lbDesopinc7.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997375, "Operatore in supporto 7 inesistente"))
                Exit Sub
            End If

            lbDesopinc7.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Same rules as edOpinc1_Validated, applied to field 8 and lbDesopinc8.
    ''' </summary>
    Public Overridable Sub edOpinc8_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc8.Validated

        Dim oDataTable As New DataTable

        Try

            If NTSCInt(edOpinc8.Text) = 0 Then
                lbDesopinc8.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edOpinc8.Text, DittaCorrente, "ORGANIG", "N", "", oDataTable, "", "", "") Then
                edOpinc8.Text = "0"
                lbDesopinc8.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997376, "Operatore in supporto 8 inesistente"))
                Exit Sub
            End If

            lbDesopinc8.Text = NTSCStr(oDataTable.Rows(0)!og_descont) & " " & NTSCStr(oDataTable.Rows(0)!og_descont2)

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            oDataTable.Clear()

        End Try
    End Sub
    ''' <summary>
    ''' Opens the ZOOMCALENDARIO lookup for the control that NTSFindControlForZoom returns, matched
    ''' by name against the eight operator fields. A control with any other name is silently
    ''' ignored. Unlike Zoom, validation runs only when the lookup returns a different value.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomOpinc.Click

        Dim oZoomControl As Control = Nothing
        ' A fresh parameter object is built on each click, so values set during one lookup never
        ' carry over to the next.
        Dim oCallParams As New CLE__PATB

        Try

            ' Nothing here means there is no target control, and the click does nothing.
            oZoomControl = NTSFindControlForZoom()

            If oZoomControl Is Nothing Then
                Exit Sub
            End If

            If oZoomControl.Name = "edOpinc1" Then

                SetFastZoom(edOpinc1.Text, oCallParams)
                ' NTSZOOM.strIn carries the current code into the lookup and the selected code
                ' back out, so it must be seeded before ZoomStrIn runs.
                NTSZOOM.strIn = edOpinc1.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                ' If the lookup leaves strIn equal to the field text (unchanged or cancelled),
                ' neither the field nor its label is touched.
                If NTSZOOM.strIn <> edOpinc1.Text Then
                    edOpinc1.Text = NTSZOOM.strIn
                    edOpinc1_Validated(edOpinc1, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc2" Then

                SetFastZoom(edOpinc2.Text, oCallParams)
                NTSZOOM.strIn = edOpinc2.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc2.Text Then
                    edOpinc2.Text = NTSZOOM.strIn
                    edOpinc2_Validated(edOpinc2, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc3" Then

                SetFastZoom(edOpinc3.Text, oCallParams)
                NTSZOOM.strIn = edOpinc3.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc3.Text Then
                    edOpinc3.Text = NTSZOOM.strIn
                    edOpinc3_Validated(edOpinc3, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc4" Then

                SetFastZoom(edOpinc4.Text, oCallParams)
                NTSZOOM.strIn = edOpinc4.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc4.Text Then
                    edOpinc4.Text = NTSZOOM.strIn
                    edOpinc4_Validated(edOpinc4, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc5" Then

                SetFastZoom(edOpinc5.Text, oCallParams)
                NTSZOOM.strIn = edOpinc5.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc5.Text Then
                    edOpinc5.Text = NTSZOOM.strIn
                    edOpinc5_Validated(edOpinc5, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc6" Then

                SetFastZoom(edOpinc6.Text, oCallParams)
                NTSZOOM.strIn = edOpinc6.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc6.Text Then
                    edOpinc6.Text = NTSZOOM.strIn
                    edOpinc6_Validated(edOpinc6, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc7" Then

                SetFastZoom(edOpinc7.Text, oCallParams)
                NTSZOOM.strIn = edOpinc7.Text
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc7.Text Then
                    edOpinc7.Text = NTSZOOM.strIn
                    edOpinc7_Validated(edOpinc7, Nothing)
                End If

            ElseIf oZoomControl.Name = "edOpinc8" Then

                SetFastZoom(edOpinc8.Text, oCallParams)
                NTSZOOM.strIn = edOpinc8.Text
                ' Same steps as the other branches; field 8 is the last name checked.
                NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc8.Text Then
                    edOpinc8.Text = NTSZOOM.strIn
                    edOpinc8_Validated(edOpinc8, Nothing)

                End If
            End If


        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    ''' <summary>
    ''' F5 lookup. The first of the eight fields that contains focus, checked in order 1 to 8, gets
    ''' a ZOOMORGANIG lookup; any other focused control falls back to the standard zoom.
    ''' </summary>
    Public Overridable Sub Zoom()

        'Personalizzazione di viszoom
        Dim oCallParams As New CLE__PATB

        Try

            If edOpinc1.ContainsFocus Then

                ' SetFastZoom runs before lContoCF and strTipo are assigned, so 0 and "I" are the
                ' values the lookup receives, whatever SetFastZoom leaves in them.
                SetFastZoom(edOpinc1.Text, oCallParams)
                NTSZOOM.strIn = edOpinc1.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                ' The text is replaced only when the lookup returns a different code, but
                ' validation runs either way, so the label is refreshed even when the code is
                ' unchanged.
                If NTSZOOM.strIn <> edOpinc1.Text Then edOpinc1.Text = NTSZOOM.strIn
                edOpinc1_Validated(edOpinc1, Nothing)

            ElseIf edOpinc2.ContainsFocus Then

                SetFastZoom(edOpinc2.Text, oCallParams)
                NTSZOOM.strIn = edOpinc2.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc2.Text Then edOpinc2.Text = NTSZOOM.strIn
                edOpinc2_Validated(edOpinc2, Nothing)

            ElseIf edOpinc3.ContainsFocus Then

                SetFastZoom(edOpinc3.Text, oCallParams)
                NTSZOOM.strIn = edOpinc3.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc3.Text Then edOpinc3.Text = NTSZOOM.strIn
                edOpinc3_Validated(edOpinc3, Nothing)

            ElseIf edOpinc4.ContainsFocus Then

                SetFastZoom(edOpinc4.Text, oCallParams)
                NTSZOOM.strIn = edOpinc4.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc4.Text Then edOpinc4.Text = NTSZOOM.strIn
                edOpinc4_Validated(edOpinc4, Nothing)

            ElseIf edOpinc5.ContainsFocus Then

                SetFastZoom(edOpinc5.Text, oCallParams)
                NTSZOOM.strIn = edOpinc5.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc5.Text Then edOpinc5.Text = NTSZOOM.strIn
                edOpinc5_Validated(edOpinc5, Nothing)

            ElseIf edOpinc6.ContainsFocus Then

                SetFastZoom(edOpinc6.Text, oCallParams)
                NTSZOOM.strIn = edOpinc6.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc6.Text Then edOpinc6.Text = NTSZOOM.strIn
                edOpinc6_Validated(edOpinc6, Nothing)

            ElseIf edOpinc7.ContainsFocus Then

                SetFastZoom(edOpinc7.Text, oCallParams)
                NTSZOOM.strIn = edOpinc7.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc7.Text Then edOpinc7.Text = NTSZOOM.strIn
                edOpinc7_Validated(edOpinc7, Nothing)

            ElseIf edOpinc8.ContainsFocus Then

                SetFastZoom(edOpinc8.Text, oCallParams)
                NTSZOOM.strIn = edOpinc8.Text
                oCallParams.lContoCF = 0
                oCallParams.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oCallParams)
                If NTSZOOM.strIn <> edOpinc8.Text Then edOpinc8.Text = NTSZOOM.strIn
                edOpinc8_Validated(edOpinc8, Nothing)

            Else

                ' No operator field has focus, so the generic zoom handles the control that does.
                Call NTSCallStandardZoom()

            End If

        Catch ex As System.Exception

            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
End Class
