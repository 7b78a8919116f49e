Imports SytaVan.CLN__STD
Partial Public Class FRMCSGCHI
  Inherits FRM__CHIL
#Region " Windows Form Designer generated code "

    Public WithEvents edOp_persona As SytaVan.NTSTextBoxStr
	Public WithEvents edOp_idprepag As SytaVan.NTSTextBoxNum
	Public WithEvents lbOp_idprepag As SytaVan.NTSLabel
    Public WithEvents edOp_matric1 As SytaVan.NTSTextBoxStr
    Public WithEvents lbOp_matric As SytaVan.NTSLabel
	Public WithEvents lbXx_codart As SytaVan.NTSLabel
	Public WithEvents edOp_codart As SytaVan.NTSTextBoxStr
	Public WithEvents lbOp_codart As SytaVan.NTSLabel
	Public WithEvents lbOnSite As SytaVan.NTSLabel
	Public WithEvents lbGaranzia As SytaVan.NTSLabel
	Public WithEvents ckGaranzia As SytaVan.NTSCheckBox
	Public WithEvents edOp_oggetto As SytaVan.NTSTextBoxStr
	Public WithEvents lbOp_oggetto As SytaVan.NTSLabel
	Public WithEvents edOp_codtchi As SytaVan.NTSTextBoxNum
	Public WithEvents lbXx_codtchi As SytaVan.NTSLabel
	Public WithEvents lbOp_codtchi As SytaVan.NTSLabel
	Public WithEvents lbOp_orascad As SytaVan.NTSLabel
	Public WithEvents edXx_orascad As SytaVan.NTSTextBoxNum
	Public WithEvents edOp_datscad As SytaVan.NTSTextBoxData
	Public WithEvents lbOp_datscad As SytaVan.NTSLabel
	Public WithEvents edOp_codprob As SytaVan.NTSTextBoxNum
	Public WithEvents lbXx_codprob As SytaVan.NTSLabel
	Public WithEvents lbOp_codprob As SytaVan.NTSLabel
    Public WithEvents cmdDesprob As SytaVan.NTSButton
	Public WithEvents lbNnc_tpdetcan As SytaVan.NTSLabel
	Public WithEvents cbOp_prior As SytaVan.NTSComboBox
	Public WithEvents cmdMatric As SytaVan.NTSButton
	Public WithEvents cbOp_status As SytaVan.NTSComboBox
	Public WithEvents edOp_opresp As SytaVan.NTSTextBoxNum
	Public WithEvents lbXx_opresp As SytaVan.NTSLabel
	Public WithEvents lbOp_opresp As SytaVan.NTSLabel
	Public WithEvents fmFrame1 As SytaVan.NTSGroupBox
	Public WithEvents ckOp_assegnato As SytaVan.NTSCheckBox
	Public WithEvents lbXx_opinc As SytaVan.NTSLabel
	Public WithEvents edOp_opinc As SytaVan.NTSTextBoxNum
	Public WithEvents fmFrame2 As SytaVan.NTSGroupBox
	Public WithEvents lbXx_codmsos As SytaVan.NTSLabel
	Public WithEvents edOp_codmsos As SytaVan.NTSTextBoxNum
	Public WithEvents lbOp_codmsos As SytaVan.NTSLabel
	Public WithEvents lbOp_orachiu As SytaVan.NTSLabel
	Public WithEvents edXx_orachiu As SytaVan.NTSTextBoxNum
	Public WithEvents edOp_datchiu As SytaVan.NTSTextBoxData
	Public WithEvents lbOp_datchiu As SytaVan.NTSLabel
	Public WithEvents pnTabPag2Top As SytaVan.NTSPanel
    Public WithEvents lbDescrAttprevc As SytaVan.NTSLabel
    Public WithEvents lbAp_oraprev As SytaVan.NTSLabel
    Public WithEvents edXx_oraprev As SytaVan.NTSTextBoxNum
    Public WithEvents edAp_dataprev As SytaVan.NTSTextBoxData
    Public WithEvents lbAp_dataprev As SytaVan.NTSLabel
    Public WithEvents lbXx_apcodtchi As SytaVan.NTSLabel
    Public WithEvents edAp_codtchi As SytaVan.NTSTextBoxNum
    Public WithEvents lbAp_codtchi As SytaVan.NTSLabel
    Public WithEvents edAp_oggetto As SytaVan.NTSTextBoxStr
    Public WithEvents lbAp_oggetto As SytaVan.NTSLabel
    Public WithEvents lbXx_apcodtaco As SytaVan.NTSLabel
    Public WithEvents edAp_codtaco As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_apopinc As SytaVan.NTSLabel
    Public WithEvents edAp_opinc As SytaVan.NTSTextBoxNum
    Public WithEvents lbAp_opinc As SytaVan.NTSLabel
    Public WithEvents edAp_seqgiro As SytaVan.NTSTextBoxNum
    Public WithEvents lbAp_seqgiro As SytaVan.NTSLabel
    Public WithEvents edAp_idprepag As SytaVan.NTSTextBoxNum
    Public WithEvents lbAp_idprepag As SytaVan.NTSLabel
    Public WithEvents ckAp_flevas As SytaVan.NTSCheckBox
	Public WithEvents ckAp_conferm As SytaVan.NTSCheckBox
	Public WithEvents lbAp_luogo As SytaVan.NTSLabel
	Public WithEvents edAp_luogo As SytaVan.NTSTextBoxStr
    Public WithEvents lbAp_persona As SytaVan.NTSLabel
    Public WithEvents edAp_persona As SytaVan.NTSTextBoxStr
	Public WithEvents lbAp_note As SytaVan.NTSLabel
	Public WithEvents cmdAp_Note As SytaVan.NTSButton
#End Region

End Class
