' Exposes six read-only module counts backed by private fields, and sets up the form. Init stores
' the menu, its App and the call parameters, picks DittaCorrente, builds the controls, then
' creates the entity, hooks its RemoteEvent and initializes it with remoting settings from the
' menu.
Imports SytaVan.CLN__STD
Partial Public Class FRMCSGCHI
    Inherits FRM__CHIL
    '
    '   CLASSE PER GESTIONE DA VARI MENU DI PIU' ANAGRAFICHE A SUPPORTO
    '

#Region " PROPRIETA'"

    Public ReadOnly Property Moduli() As Integer
        Get
            Moduli = Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            ModuliExt = ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            ModuliSup = ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            ModuliSupExt = ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            ModuliPtn = ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            ModuliPtnExt = ModuliPtnExt_P
        End Get
    End Property
#End Region

#Region " INIZIALIZZAZIONE "

    ''' <summary>
    ''' Returns False if creating the entity or its Init fails, and True otherwise.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, _
                          ByRef Param As CLE__CLDP, _
                          Optional ByVal Ditta As String = "", _
                          Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim oRs As Object
        Dim MsgErr As String

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()
        ' Taken after InitializeComponent, so the designed size becomes the minimum.
        MyBase.MinimumSize = MyBase.Size

        MsgErr = ""
        ' On failure MsgErr carries the detail appended to the translated message.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNCSGCHI", "BECSGCHI", oRs, MsgErr) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129446802150400391, "ERRORE in fase di creazione Entity:" & vbCrLf) & MsgErr)
            Return False
        End If
        oCleGchi = CType(oRs, CLECSGCHI)

        bRemoting = Menu.Remoting("BNCSGCHI", strRemoteServer, strRemotePort)
        ' Attached before oCleGchi.Init, so any RemoteEvent raised during that call is handled.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
        ' This failure returns False without showing a message.
        If Not oCleGchi.Init(oApp, oScript, oMenu.oCleComm, "NNCHIAM", bRemoting, strRemoteServer, strRemotePort) Then Return False

        Return True

    End Function

#End Region

End Class
