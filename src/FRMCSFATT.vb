' A modal options dialog with three checkboxes, for restituting customer material, invoicing every
' not-yet-invoiced activity and invoicing chargeable material, whose outcome the caller reads from
' bAnnullato after it closes. Init must run first, because it sets oMenu and oApp, which
' InitControls and every error handler use. InitEntity separately attaches the form to a CLECSGCHI
' entity so that its RemoteEvent reaches GestisciEventiEntity.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__APP
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP

Public Class FRMCSFATT
    Inherits FRM__CHIL

    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Stays True after the form closes unless the OK button was the last action taken.
    ''' </summary>
    Public bAnnullato As Boolean = False

    Public Function Init( _
                    ByRef Menu As CLE__MENU, _
                    ByRef Param As CLE__CLDP, _
                    Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's current one.
        If Ditta <> "" Then
           DittaCorrente = Ditta
        Else
           DittaCorrente = oApp.Ditta()
        End If
        'la gestione iniziale su fatture UNICHE
        GctlTipoDoc = ""

        InitializeComponent()

        ' Set after InitializeComponent, so the designer size becomes the smallest the window can
        ' shrink to.
        Me.MinimumSize = Me.Size
        Return True

    End Function


    Public Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)

        Try


            ckRestMateriale.NTSSetParam(oMenu, oApp.Tr(Me,129676568777080078,"Restituzione materiale del cliente"),"S","N")           
            ckFatturaAttconsc.NTSSetParam(oMenu, oApp.Tr(Me,129676568912353515,"Fattura tutte le attività non fatturate"),"S","N")
            ckFatturaNnricambi.NTSSetParam(oMenu, oApp.Tr(Me,129676568924355468,"Fattura materiale da addebitare"),"S","N")            

            NTSScriptExec("InitControls", Me, Nothing)


        Catch ex As Exception
            Dim strRet As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        ' Runs after the Try block, so layout is re-enabled even when a control setup throws.
        InitControlsBeginEndInit(Me, True)

    End Sub


    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        Me.oCleGchi = cleGchi

        ' Each call adds another subscription, so calling this twice delivers every event twice.
        AddHandler Me.oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    Public Overridable Sub FRMCSFATT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        Try
            ' Assumes cancellation from the start, so closing by the window frame also reads as
            ' cancelled.
            Me.bAnnullato = True

        Catch ex As Exception
            Dim strRet As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdOk.Click

        Try
            ' Cleared before Close, so the caller sees the confirmation once the dialog returns.
            Me.bAnnullato = False
            Me.Close()
        Catch ex As Exception
            Dim strRet As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub


    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdAnnulla.Click

        Try
            Me.bAnnullato = True
            Me.Close()
        Catch ex As Exception
            Dim strRet As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        
    End Sub

End Class
