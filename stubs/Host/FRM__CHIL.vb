' Stand-in for the host framework's base child form FRM__CHIL (host objects, entity events, zoom and
' binding plumbing), its memo dialog FRMDBMSGB and its small constant/helper types.
Imports System.ComponentModel

Namespace SytaVan
    Public Enum BaseStatusForm
        ' nStato 0 = no call open: the guarded actions have nothing to work on.
        Bloccato = 0
    End Enum

    Public Class NTSCostanti
        Public Enum SaveStato
            ' nStato 0 = no call open (new state, or after a delete).
            Cancellato = 0
        End Enum
    End Class

    Public Class NTSSendKeys
        ''' <summary>"{TAB}": moves the focus of the module's top form to its next control.</summary>
        Public Shared Sub SendWait(ByVal nWait As Integer, ByVal strKeys As String)
            Dim f As FRM__CHIL = FRM__CHIL.FormInCima()
            If f Is Nothing OrElse strKeys <> "{TAB}" Then Return
            f.SelectNextControl(f.ActiveControl, True, True, True, True)
        End Sub
    End Class

    Public Class FRM__CHIL
        Inherits Form

        Public oMenu As CLE__MENU
        Public oApp As CLE__APP
        Public DittaCorrente As String = ""
        Public GctlTipoDoc As String = ""
        Public oScript As Object
        Public bRemoting As Boolean
        Public strRemoteServer As String = ""
        Public strRemotePort As String = ""
        Public dttSmartArt As New DataTable("SMARTART")
        Public frmPopup As New DevExpress.XtraEditors.XtraForm
        Public frmAuto As New DevExpress.XtraEditors.XtraForm
        Public NTSLastControlFocussed As Control
        Public NTSActiveFirstOccured As Boolean

        Public Event ActivatedFirst As EventHandler

        ' The module's forms in the order they were last shown/activated (the last one is on top).
        Private Shared ReadOnly lForms As New List(Of FRM__CHIL)

        ' The framework's forms see their keys first: the forms' own F5 handlers, and F5 where none handles it opens
        ' the standard zoom of the focused field.
        Public Sub New()
            KeyPreview = True
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyData = Keys.F5 AndAlso Not e.Handled Then NTSCallStandardZoom()
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            InCima()
            MyBase.OnShown(e)
            AttivaPrimaVolta()
        End Sub

        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            InCima()
            MyBase.OnActivated(e)
            AttivaPrimaVolta()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            lForms.Remove(Me)
            MyBase.OnFormClosed(e)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Not Visible Then lForms.Remove(Me)
            MyBase.OnVisibleChanged(e)
        End Sub

        Private Sub InCima()
            lForms.Remove(Me)
            lForms.Add(Me)
        End Sub

        Private Sub AttivaPrimaVolta()
            If NTSActiveFirstOccured Then Return
            NTSActiveFirstOccured = True
            RaiseEvent ActivatedFirst(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The module's form on top: the last shown/activated one still open and visible.</summary>
        Friend Shared Function FormInCima() As FRM__CHIL
            lForms.RemoveAll(Function(f) f.IsDisposed OrElse Not f.Visible)
            Return If(lForms.Count = 0, Nothing, lForms(lForms.Count - 1))
        End Function

        ''' <summary>Entity events reach every open form that shares the entity; only the form on top (the one whose
        ''' action made the entity call) handles them. A form not (yet) shown handles them unless a dialog is open.</summary>
        Public Function IsMyThrowRemoteEvent() As Boolean
            Dim f As FRM__CHIL = FormInCima()
            If f Is Nothing OrElse f Is Me Then Return True
            If Not Visible OrElse Not lForms.Contains(Me) Then Return Not f.Modal
            Return False
        End Function

        Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        End Sub

        ''' <summary>Creates this module's form (class SytaVan.strNome) by name.</summary>
        Public Function NTSNewFormModal(ByVal strNome As String) As Form
            Dim strTipo As String = "SytaVan." & strNome
            Dim t As Type = Me.GetType().Assembly.GetType(strTipo, False, True)
            If t Is Nothing Then
                For Each a As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                    t = a.GetType(strTipo, False, True)
                    If t IsNot Nothing Then Exit For
                Next
            End If
            If t Is Nothing Then Throw New TypeLoadException("Form " & strTipo & " not found.")
            Return CType(Activator.CreateInstance(t), Form)
        End Function

        ' Opens a control (no user-profile rule forbids it here): enabled, and shown too when bVisible.
        Public Sub GctlSetVisEnab(ByVal obj As Object, ByVal bVisible As Boolean)
            If bVisible Then obj.Visible = True
            obj.Enabled = True
        End Sub

        Public Sub GctlSetEnable(ByVal obj As Object)
            obj.Enabled = True
        End Sub

        ' The user-profile rules and user default values of the host: none are defined in this host.
        Public Sub GctlSetRoules()
        End Sub
        Public Sub GctlApplicaDefaultValue(ByVal bSoloNuovo As Boolean)
        End Sub
        Public Function GctlControllaOutNotEqual() As Boolean
            Return True
        End Function

        Public Sub InitControlsBeginEndInit(ByVal ctl As Control, ByVal bEnd As Boolean)
            For Each c As Control In ctl.Controls
                If TypeOf c Is ISupportInitialize Then
                    If bEnd Then CType(c, ISupportInitialize).EndInit() Else CType(c, ISupportInitialize).BeginInit()
                End If
                InitControlsBeginEndInit(c, bEnd)
            Next
        End Sub

        ''' <summary>Validates the focused control so its value reaches the bound data.</summary>
        Public Sub ValidaLastControl()
            ' Mono's ContainerControl.Validate does nothing: there the focused control and its parents are validated through Mono's own ValidateControl.
            Dim mi As Reflection.MethodInfo = GetType(ContainerControl).GetMethod("ValidateControl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(Control)}, Nothing)
            If mi Is Nothing Then Me.Validate() : Return
            Dim c As Control = Me.ActiveControl
            While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
                c = CType(c, ContainerControl).ActiveControl
            End While
            While c IsNot Nothing AndAlso c IsNot Me
                If Not CBool(mi.Invoke(Me, New Object() {c})) Then Return
                c = c.Parent
            End While
        End Sub

        ''' <summary>The focused editor (inside nested containers), else the last one focused.</summary>
        Public Function NTSFindControlForZoom() As Control
            Dim c As Control = Me.ActiveControl
            While TypeOf c Is ContainerControl AndAlso Not c.GetType.Name.StartsWith("NTS") AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
                c = CType(c, ContainerControl).ActiveControl
            End While
            Return If(c, NTSLastControlFocussed)
        End Function

        ' The zoom of the table holding a field's code, by the field's bound column (an activity type by its table
        ' number 268).
        Private Shared ReadOnly dicZoomStd As New Dictionary(Of String, String) From {
            {"op_codlead", "ZOOMLEADS"}, {"op_codart", "ZOOMARTICO"}, {"op_matric1", "ZOOMSCHEDEARTMATR"}, {"op_codtchi", "ZOOMTABTCHI"},
            {"op_codprob", "ZOOMTABPROB"}, {"op_codperv", "ZOOMTABPERV"}, {"op_codmsos", "ZOOMTABMSOS"}, {"op_commeca", "ZOOMCOMMESS"},
            {"op_contofat", "ZOOMANAGRA"}, {"op_codcena", "ZOOMTABCENA"}, {"op_codcfam", "ZOOMTABCFAM"}, {"268", "ZOOMTABTACO"}}

        ''' <summary>The look-up list of the table holding the focused field's code; the code chosen is written into the
        ''' field and validated, which fills its description. A serial is listed for the article of the field's row.</summary>
        Public Sub NTSCallStandardZoom()
            Dim c As Control = NTSFindControlForZoom()
            Dim ed As NTSTextEditBase = TryCast(c, NTSTextEditBase)
            Dim strZoom As String = Nothing
            If ed IsNot Nothing Then dicZoomStd.TryGetValue(If(TypeOf ed Is NTSTextBoxNum AndAlso CType(ed, NTSTextBoxNum).NTSTabe <> 0,
                CStr(CType(ed, NTSTextBoxNum).NTSTabe), If(ed.NTSDbField.Contains("."), ed.NTSDbField.Split("."c)(1), ed.Name)), strZoom)
            If strZoom Is Nothing Then
                CLN__STD.Registra("[ZOOM] " & Name & ": no standard zoom for '" & If(c Is Nothing, "", c.Name) & "' in this host")
                Return
            End If
            Dim oPar As New CLE__PATB
            If strZoom = "ZOOMSCHEDEARTMATR" Then oPar.strTipo = "BNVEBOLL;" & CLN__STD.NTSCStr(CType(ed.DataBindings(0).BindingManagerBase.Current, DataRowView)("op_codart"))
            NTSZOOM.strIn = ed.Text
            NTSZOOM.ZoomStrIn(strZoom, DittaCorrente, oPar)
            Dim strCod As String = oPar.strOut.Split(";"c)(0)
            If strCod <> "" AndAlso strCod <> ed.Text Then
                ed.Text = strCod
                ValidaLastControl()
            End If
        End Sub

        ''' <summary>The typed text is where the zoom starts from.</summary>
        Public Sub SetFastZoom(ByVal strText As String, ByVal oPatb As CLE__PATB)
            NTSZOOM.strIn = strText
        End Sub

        ' This host does not turn Enter into Tab, so there is nothing to suspend.
        Public Sub NTSKeyDownEnterNotEmulateTabNow()
        End Sub

        Public Sub NTSScriptExec(ByVal strEvento As String, ByVal oForm As Object, Optional ByVal oParam As Object = Nothing)
            CLN__STD.Registra("[SCRIPT] " & Name & ": event '" & strEvento & "' (no script engine in this host)")
        End Sub
    End Class

    ''' <summary>Memo dialog: edits a text (edMess); bOk tells whether it was confirmed.</summary>
    Public Class FRMDBMSGB
        Inherits FRM__CHIL

        Public edMess As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill, .Name = "edMess"}
        Public bOk As Boolean
        Private ReadOnly pnBottoni As New Panel With {.Dock = DockStyle.Bottom, .Height = 36, .Width = 480}
        Private WithEvents cmdOk As New Button With {.Text = "OK", .Width = 80}
        Private WithEvents cmdAnnulla As New Button With {.Text = "Annulla", .Width = 80}

        Public Sub New()
            Name = "FRMDBMSGB"
            ClientSize = New Size(480, 300)
            StartPosition = FormStartPosition.CenterParent
            cmdOk.Location = New Point(300, 6) : cmdAnnulla.Location = New Point(390, 6)
            cmdOk.Anchor = AnchorStyles.Top Or AnchorStyles.Right : cmdAnnulla.Anchor = cmdOk.Anchor
            pnBottoni.Controls.AddRange(New Control() {cmdOk, cmdAnnulla})
            Controls.Add(edMess)
            Controls.Add(pnBottoni)
            CancelButton = cmdAnnulla
        End Sub

        Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "",
                             Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
            oMenu = Menu
            oApp = Menu.App
            DittaCorrente = Ditta
            Return True
        End Function

        Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
            bOk = True
            Close()
        End Sub

        Private Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnnulla.Click
            bOk = False
            Close()
        End Sub
    End Class
End Namespace
