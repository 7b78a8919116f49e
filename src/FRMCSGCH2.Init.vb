' Initializes this child form and its entity. Init stores the menu, application and call
' parameters, chooses the working company and builds the designer controls. It then creates the
' BNCSGCHI entity object, subscribes to its events and starts it. Init returns False if the entity
' cannot be created or its own Init fails, and True otherwise, so callers should use the form only
' after a True result. The read-only properties expose values held in backing fields.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD


Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

    ''' <summary>
    ''' Grid columns, toolbar items and buttons are declared WithEvents so that handler methods
    ''' elsewhere in the class can attach to their events through Handles clauses.
    ''' </summary>
    Public WithEvents ri_mmnumdocf As SytaVan.NTSGridColumn
    Public WithEvents ri_mmrigaf As SytaVan.NTSGridColumn
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRecordNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRecordSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRecordRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRecordCancella As SytaVan.NTSBarButtonItem
    Public WithEvents cmdScaricaMateriali As SytaVan.NTSButton
    Public WithEvents cmdFatturaChiamata As SytaVan.NTSButton
    Public WithEvents tlbDescr As SytaVan.NTSBarButtonItem
    Public WithEvents cmdLocalizzaEx As SytaVan.NTSButton
    Public WithEvents op_status As SytaVan.NTSGridColumn
    Public WithEvents op_codart As SytaVan.NTSGridColumn
    Public WithEvents op_matric1 As SytaVan.NTSGridColumn
    Public WithEvents xx_telef As SytaVan.NTSGridColumn
    Public WithEvents acd_quant As SytaVan.NTSGridColumn
    Public WithEvents acd_quantfa As SytaVan.NTSGridColumn

#Region "Constants"
    ''' <summary>
    ''' Each of these properties only returns its matching backing field, and none of them can be
    ''' set through the property.
    ''' </summary>
    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

#End Region

#Region " Windows Form Designer generated code "


    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarMenuItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbOffertaDaChiamata As SytaVan.NTSBarMenuItem
    Public WithEvents tlbApriOfferta As SytaVan.NTSBarMenuItem
    Public WithEvents tlbApriDistintaBase As SytaVan.NTSBarMenuItem
    Public WithEvents tlbSelMatric As SytaVan.NTSBarMenuItem
    Public WithEvents tlbVisualizza As SytaVan.NTSBarSubItem
    Public WithEvents tlbDatiMatricola As SytaVan.NTSBarMenuItem
    Public WithEvents tlbStoriaMov As SytaVan.NTSBarMenuItem
    Public WithEvents tlbDatiContratto As SytaVan.NTSBarMenuItem
    Public WithEvents tlbDatiPrepagato As SytaVan.NTSBarMenuItem
    Public WithEvents tlbElenco As SytaVan.NTSBarMenuItem
    Public WithEvents tlbElencoImpegni As SytaVan.NTSBarMenuItem
    Public WithEvents tlbDcst As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArrivoMat As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRestituzioneMat As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOle As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContatori As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordNuovaEmail As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordApriEmail As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordApriAttprevc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordApriAttconsc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordNote As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordZoomOperatore As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordRicercaLeadApp As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordOffertaDaChiamata As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordApriOfferta As SytaVan.NTSBarMenuItem
    Public WithEvents tlbRecordAggancia As SytaVan.NTSBarMenuItem

    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents tlbFatturaChiamata As SytaVan.NTSBarMenuItem
#End Region

    '**************************************************
    '*** Inizializza variabili globali del sistema
    '*** e dell'utente, oltre ad istanziare ed 
    '*** inizializzare le classi DBORM utilizzate
    '**************************************************

#Region "Init"
	''' <summary>
	''' Ditta overrides the application's current company when it is not empty, and SharedControls
	''' is accepted but not used in this method.
	''' </summary>
	Public Shadows Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
		Dim CleGchi As Object
		Dim strError As String
		oMenu = Menu
		oApp = oMenu.App
		oCallParams = Param

		'Applico la ditta corrente se passata via parametri
		If Ditta <> "" Then
			DittaCorrente = Ditta
		Else
			DittaCorrente = oApp.Ditta
		End If
		
		' GctlTipoDoc is reset to an empty string on every call to Init, before the controls are
		' built.
		GctlTipoDoc = ""
		
		InitializeComponent()
		' The size is read right after InitializeComponent, so the designed size becomes the
		' smallest size the user can shrink the form to.
		Me.MinimumSize = Me.Size
		
		strError = ""
		CleGchi = Nothing
		' The entity is loaded and instantiated from the named assemblies under the server and
		' network directories. On failure strError holds the reason, which is shown after a
		' translated prefix, and Init returns False before any handler is attached.
		If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNCSGCHI", "BECSGCHI", CleGchi, strError) Then
			oApp.MsgBoxErr(oApp.Tr(Me, 129446802150400391, "ERRORE in fase di creazione Entity:" & vbCrLf) & strError)
			Init = False
			Exit Function
		End If
		
        ' Because Option Strict is Off, the Object returned above is assigned here without a cast.
        oCleGchi = CleGchi
        ' Remoting reports whether BNCSGCHI runs remotely, and strRemoteServer and strRemotePort
        ' are then passed on to the entity's Init.
        bRemoting = Menu.Remoting("BNCSGCHI", strRemoteServer, strRemotePort)

        ' The handler is attached before oCleGchi.Init runs, so events the entity raises during
        ' its own setup are handled too.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity

        ' If the entity refuses to start, Init returns False without showing a message of its own,
        ' unlike the creation failure above.
        If Not oCleGchi.Init(oApp, oScript, oMenu.oCleComm, "NNCHIAM", bRemoting, strRemoteServer, strRemotePort) Then
            Return False
        End If
		
		Init = True

	End Function
#End Region

End Class
