' Declares the fields of one part of a partial form class derived from FRM__CHIL. The first fields
' are public state: a call parameter object, a CLECSGCHI instance, a DataSet and two flags. They
' are followed by the controls of a toolbar, tabbed panels, labelled text boxes and a grid. No
' methods appear here, so this part fixes no order of calls, and its fields only hold references
' and values that other members of the class share. Every control field is WithEvents, which lets
' handler methods bind to its events with Handles clauses. With Option Strict Off, late binding
' and implicit narrowing conversions compile in this file.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD
Imports SytaVan.CLNS__STD
Partial Public Class FRMCSGCHI
  Inherits FRM__CHIL

#Region "Dichiarazione Variabili"

#Region " Common "

#Region " Public "

  ''' <summary>
  ''' Public, so any code holding a reference to the form can read or replace it. Like every
  ''' reference field here, it is Nothing until something assigns it.
  ''' </summary>
  Public oCallParams As CLE__CLDP
  ''' <summary>
  ''' Also public and Nothing until assigned, and no instance of it is created in these
  ''' declarations.
  ''' </summary>
  Public oCleGchi As CLECSGCHI

#End Region

#Region " Friend "

  ''' <summary>
  ''' Starts as Nothing, so any member that reads its tables depends on a DataSet having been
  ''' assigned first.
  ''' </summary>
  Public dsGchi As DataSet

#End Region

#Region " Private "

  ''' <summary>
  ''' Boolean fields start as False until set. Because this one is public, code outside the class
  ''' can change it as well as read it.
  ''' </summary>
  Public bEvadi As Boolean
  ''' <summary>
  ''' Defaults to False in the same way as bEvadi and is equally writable from outside the class.
  ''' </summary>
  Public bChiudiAfterStampa As Boolean

#End Region

#Region " GES Chiamata "

  ' identifica se il FRMCHI lo sta chiudendo

#End Region

#End Region

#End Region

#Region " Windows Form Designer generated code "

  ''' <summary>
  ''' Holds an IContainer, the container type Windows Forms uses to track non-visual components, and
  ''' it is Nothing until assigned.
  ''' </summary>
  Private components As System.ComponentModel.IContainer
  ''' <summary>
  ''' The bar manager and each toolbar item are separate fields. The items are NTSBarButtonItem or
  ''' NTSBarMenuItem, and only tlbStrumenti and tlbRicambi use the NTSBarSubItem type.
  ''' </summary>
  Private WithEvents NtsBarManager1 As SytaVan.NTSBarManager
  Private WithEvents tlbMain As SytaVan.NTSBar
  Private WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
  Private WithEvents tlbApri As SytaVan.NTSBarButtonItem
  Private WithEvents tlbSalva As SytaVan.NTSBarButtonItem
  Private WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
  Private WithEvents tlbCancella As SytaVan.NTSBarButtonItem
  Private WithEvents tlbZoom As SytaVan.NTSBarButtonItem
  Private WithEvents tlbRecordNuovo As SytaVan.NTSBarButtonItem
  Private WithEvents tlbRecordSalva As SytaVan.NTSBarButtonItem
  Private WithEvents tlbRecordCancella As SytaVan.NTSBarButtonItem
  Private WithEvents tlbRecordRipristina As SytaVan.NTSBarButtonItem
  Private WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
  Private WithEvents tlbImpostaStampante As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampa As SytaVan.NTSBarButtonItem
  Private WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
  Private WithEvents tlbGuida As SytaVan.NTSBarButtonItem
  Private WithEvents tlbEsci As SytaVan.NTSBarButtonItem
  ''' <summary>
  ''' These four DevExpress BarDockControl fields stand for the top, bottom, left and right docking
  ''' areas in which bars can be placed.
  ''' </summary>
  Private WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Private WithEvents pnTop As SytaVan.NTSPanel
  Private WithEvents lbOp_codchia As SytaVan.NTSLabel
  Private WithEvents edOp_codchia As SytaVan.NTSTextBoxNum
  ''' <summary>
  ''' The tab control is declared together with four page fields, numbered 1, 2, 5 and 6.
  ''' </summary>
  Private WithEvents tsGchi As NTSTabControl
  Private WithEvents NtsTabPage1 As NTSTabPage
  Private WithEvents pnTabPag1Top As NTSPanel
  Private WithEvents NtsTabPage2 As NTSTabPage
  Private WithEvents NtsTabPage5 As NTSTabPage
  Private WithEvents NtsTabPage6 As NTSTabPage
  Private WithEvents lbOp_datchia As SytaVan.NTSLabel
  ''' <summary>
  ''' edOp_datchia is the only NTSTextBoxData field; every other ed text box in these declarations
  ''' is an NTSTextBoxNum.
  ''' </summary>
  Private WithEvents edOp_datchia As SytaVan.NTSTextBoxData
  Private WithEvents edXx_orachia As SytaVan.NTSTextBoxNum
  Private WithEvents lbXx_opricc As SytaVan.NTSLabel
  Private WithEvents lbOp_opricc As SytaVan.NTSLabel
  Private WithEvents edOp_opricc As SytaVan.NTSTextBoxNum
  Private WithEvents edOp_numcontr As SytaVan.NTSTextBoxNum
  Private WithEvents lbOp_numcontr As SytaVan.NTSLabel
  Private WithEvents lbOp_codlead As SytaVan.NTSLabel
  Private WithEvents edOp_codlead As SytaVan.NTSTextBoxNum
  Private WithEvents lbXx_codlead As SytaVan.NTSLabel
  Private WithEvents lbGoldenList As SytaVan.NTSLabel
  Private WithEvents cmdDatiLead As SytaVan.NTSButton
  Private WithEvents edOp_codperv As SytaVan.NTSTextBoxNum
  Private WithEvents lbXx_codperv As SytaVan.NTSLabel
  Private WithEvents lbOp_codperv As SytaVan.NTSLabel
  Private WithEvents edOp_respcl As SytaVan.NTSTextBoxNum
  Private WithEvents lbXx_respcl As SytaVan.NTSLabel
  Private WithEvents lbOp_respcl As SytaVan.NTSLabel
  Private WithEvents lbOp_persona As SytaVan.NTSLabel
  Private WithEvents tlbRecordNote As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRecordZoomOperatore As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRecordRicercaLeadApp As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRecordOffertaDaChiamata As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRecordApriOfferta As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRecordAggancia As SytaVan.NTSBarMenuItem
  Private WithEvents tlbSalvaApri As SytaVan.NTSBarButtonItem
  Private WithEvents pnTabPag2Bottom As SytaVan.NTSPanel
  ''' <summary>
  ''' grAttivitd is the grid and grvAttivitd is its view. The column fields declared after them are
  ''' not tied to that view by these declarations alone.
  ''' </summary>
  Private WithEvents grAttivitd As SytaVan.NTSGrid
  Private WithEvents grvAttivitd As SytaVan.NTSGridView
  Private WithEvents apd_codattp As SytaVan.NTSGridColumn
  Private WithEvents apd_riga As SytaVan.NTSGridColumn
  Private WithEvents apd_tiporiga As SytaVan.NTSGridColumn
  Private WithEvents apd_tipoadde As SytaVan.NTSGridColumn
  Private WithEvents xx_quant As SytaVan.NTSGridColumn
  Private WithEvents apd_prezzo As SytaVan.NTSGridColumn
  Private WithEvents apd_valore As SytaVan.NTSGridColumn
  Private WithEvents xx_quantfa As SytaVan.NTSGridColumn
  Private WithEvents apd_prezzofa As SytaVan.NTSGridColumn
  Private WithEvents apd_valorefa As SytaVan.NTSGridColumn
  Private WithEvents apd_contoca As SytaVan.NTSGridColumn
  Private WithEvents xx_apdcontoca As SytaVan.NTSGridColumn
  Private WithEvents apd_codlavo As SytaVan.NTSGridColumn
  Private WithEvents xx_apdcodlavo As SytaVan.NTSGridColumn
  Private WithEvents apd_codart As SytaVan.NTSGridColumn
  Private WithEvents xx_apdcodart As SytaVan.NTSGridColumn
  ''' <summary>
  ''' A Windows Forms timer raises Tick on the UI thread, so a handler bound to it can touch the
  ''' controls directly, and it raises nothing until it is enabled.
  ''' </summary>
  Private WithEvents Timer1 As System.Windows.Forms.Timer
  ''' <summary>
  ''' Types written without the SytaVan prefix, such as NTSGridColumn here, resolve by ordinary name
  ''' lookup through the imports or the enclosing namespace.
  ''' </summary>
  Private WithEvents xx_seleziona As NTSGridColumn
  Private WithEvents tlbStampaIntStampante As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampaIntVideo As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampaIntStampanteTutti As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampaIntVideoTutti As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampaConStampante As SytaVan.NTSBarMenuItem
  Private WithEvents tlbStampaConVideo As SytaVan.NTSBarMenuItem
  Private WithEvents ri_contropco As NTSGridColumn
  Private WithEvents xx_contropco As NTSGridColumn

  ''' <summary>
  ''' Dim in a class body declares private fields. This one statement creates six separate Integer
  ''' fields, and each one starts at 0.
  ''' </summary>
  Dim Moduli_P, ModuliExt_P, ModuliSup_P, ModuliSupExt_P, ModuliPtn_P, ModuliPtnExt_P As Integer
  Private WithEvents pnTabPag1Bottom As NTSPanel
  Private WithEvents ri_mmtiporkf As NTSGridColumn
  Private WithEvents ri_mmannof As NTSGridColumn
  Private WithEvents ri_mmserief As NTSGridColumn
  Private WithEvents ri_mmnumdocf As NTSGridColumn
  Private WithEvents ri_mmrigaf As NTSGridColumn
  Private WithEvents tlbFatturaChiamata As NTSBarMenuItem
  Private WithEvents cmdZoomApopinc As NTSButton
  Private WithEvents cmdZoomOpopinc As NTSButton
  Private WithEvents cmdSelezionaMatr As NTSButton
  Private WithEvents cmdSvolSucc As NTSButton
  Private WithEvents cmdSvolPrec As NTSButton
  Private WithEvents tlbPropRespRepTec As NTSBarMenuItem
  Private WithEvents ri_codcena As NTSGridColumn
  Private WithEvents xx_codcena As NTSGridColumn
  Private WithEvents ri_commeca As NTSGridColumn
  Private WithEvents op_apoggetto As NTSGridColumn
  Private WithEvents op_apdataprev As NTSGridColumn
  Private WithEvents op_aporaprev As NTSGridColumn
  Private WithEvents op_apopinc As NTSGridColumn
  Private WithEvents op_apdesopinc As NTSGridColumn
  Private WithEvents op_appersona As NTSGridColumn
  Private WithEvents op_apluogo As NTSGridColumn
  Private WithEvents op_apunmis As NTSGridColumn
  Private WithEvents op_apseqgiro As NTSGridColumn
  Private WithEvents op_apnote As NTSGridColumn
  Private WithEvents op_datscad As NTSGridColumn
  Private WithEvents lbFiltTipochia As NTSLabel
  Private WithEvents edFiltTipochia As NTSTextBoxNum
  Private WithEvents lbFiltStatus As NTSLabel
  Private WithEvents edFiltOperat As NTSTextBoxNum
  Private WithEvents lbFiltOperat As NTSLabel
  Private WithEvents edFiltZona As NTSTextBoxNum
  Private WithEvents lbFiltZona As NTSLabel
  Private WithEvents fmEseguita As NTSGroupBox
  Private WithEvents fmPrevista As NTSGroupBox
  Private WithEvents tlbRicambi As SytaVan.NTSBarSubItem
  Private WithEvents tlbRicSelAll As SytaVan.NTSBarMenuItem
  Private WithEvents tlbRicDeselAll As SytaVan.NTSBarMenuItem
  Private WithEvents tlbCaricaRicDaModello As SytaVan.NTSBarMenuItem
  Private WithEvents tlbCollegamenti As SytaVan.NTSBarMenuItem
  Private WithEvents tlbImpegnaRicambi As SytaVan.NTSBarMenuItem
  Private WithEvents tlbScaricaRicambi As SytaVan.NTSBarMenuItem
  Private WithEvents tlbAddebitaMaterialiaCli As SytaVan.NTSBarMenuItem
  Private WithEvents pnRicambi As SytaVan.NTSPanel
  Private WithEvents lbRicambi As SytaVan.NTSLabel
  Private WithEvents lbAp_codtaco As SytaVan.NTSLabel
  Private WithEvents spRich As SytaVan.NTSSplitter
  Private WithEvents lbAc_codattc As SytaVan.NTSLabel
  Private WithEvents ckAp_confermato As SytaVan.NTSCheckBox
  Private WithEvents ap_confermato As SytaVan.NTSGridColumn
  Private WithEvents op_apconfermato As SytaVan.NTSGridColumn
  Private WithEvents cmdApSupp As SytaVan.NTSButton
  Private WithEvents cmdAcSupp As SytaVan.NTSButton
  Private WithEvents tlbCreaAttivitaDaCalendario As SytaVan.NTSBarMenuItem
  Private WithEvents op_orascad As NTSGridColumn

#End Region

End Class
