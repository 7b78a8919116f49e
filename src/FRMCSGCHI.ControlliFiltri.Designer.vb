Partial Class FRMCSGCHI
    Inherits FRM__CHIL

    Public WithEvents xx_commeca As NTSGridColumn
    Public WithEvents ri_codcfam As NTSGridColumn
    Public WithEvents xx_codcfam As NTSGridColumn
    Public WithEvents xx_mmtiporkf As NTSGridColumn
    Public WithEvents edMatrprod As NTSTextBoxStr
    Public WithEvents lbMatrprod As NTSLabel
    Public WithEvents tlbStampaPdf As NTSBarButtonItem
    Public WithEvents tlbSkype As NTSBarButtonItem
    Public WithEvents apd_quant As NTSGridColumn
    Public WithEvents apd_quantfa As NTSGridColumn

    Public WithEvents fmPa As NTSGroupBox
    Public WithEvents edOp_riferimpa As NTSTextBoxStr
    Public WithEvents lbOp_riferimpa As NTSLabel
    Public WithEvents edOp_cig As NTSTextBoxStr
    Public WithEvents edOp_cup As NTSTextBoxStr
    Public WithEvents lbOp_cig As NTSLabel
    Public WithEvents lbOp_cup As NTSLabel

    Public WithEvents cmdOfferteAperte As NTSButton

    Public WithEvents fmFilt As NTSGroupBox

    Public WithEvents pnFiltTop As NTSPanel

    Public WithEvents lbFiltLead As NTSLabel
    Public WithEvents lbFiltTipoatt As NTSLabel

    Public WithEvents edFiltLead As NTSTextBoxNum
    Public WithEvents lbFiltDate As NTSLabel
    Public WithEvents edFiltDataDa As NTSTextBoxData

    Public WithEvents edFiltTipoatt As NTSTextBoxNum
    Public WithEvents cbFiltStatus As NTSComboBox

    Public WithEvents edFiltDataA As NTSTextBoxData

    Public WithEvents grFilt As NTSGrid
    Public WithEvents grvFilt As NTSGridView

    Public WithEvents op_codchia As NTSGridColumn
    Public WithEvents op_datchia As NTSGridColumn
    Public WithEvents op_prior As NTSGridColumn
    Public WithEvents op_codlead As NTSGridColumn
    Public WithEvents op_descodlead As NTSGridColumn
    Public WithEvents op_numcontr As NTSGridColumn
    Public WithEvents op_respcl As NTSGridColumn
    Public WithEvents op_desrespcl As NTSGridColumn
    Public WithEvents op_persona As NTSGridColumn
    Public WithEvents op_oggetto As NTSGridColumn
    Public WithEvents op_codart As NTSGridColumn
    Public WithEvents op_descodart As NTSGridColumn
    Public WithEvents op_quant As NTSGridColumn
    Public WithEvents op_codtchi As NTSGridColumn
    Public WithEvents op_descodtchi As NTSGridColumn
    Public WithEvents op_codprob As NTSGridColumn
    Public WithEvents op_descodprob As NTSGridColumn
    Public WithEvents op_codperv As NTSGridColumn
    Public WithEvents op_descodperv As NTSGridColumn
    Public WithEvents op_opresp As NTSGridColumn
    Public WithEvents op_desopresp As NTSGridColumn
    Public WithEvents op_assegnato As NTSGridColumn
    Public WithEvents op_opinc As NTSGridColumn
    Public WithEvents op_desopinc As NTSGridColumn
    Public WithEvents op_apcomm As NTSGridColumn
    Public WithEvents op_commeca As NTSGridColumn
    Public WithEvents op_descommeca As NTSGridColumn
    Public WithEvents op_status As NTSGridColumn
    Public WithEvents op_codmsos As NTSGridColumn
    Public WithEvents op_descodmsos As NTSGridColumn
    Public WithEvents op_datchiu As NTSGridColumn
    Public WithEvents op_contofat As NTSGridColumn
    Public WithEvents op_descontofat As NTSGridColumn
    Public WithEvents op_contofatf As NTSGridColumn
    Public WithEvents op_descontofatf As NTSGridColumn
    Public WithEvents op_idprepag As NTSGridColumn
    Public WithEvents op_codcena As NTSGridColumn
    Public WithEvents op_descodcena As NTSGridColumn
    Public WithEvents op_codcfam As NTSGridColumn
    Public WithEvents op_descodcfam As NTSGridColumn
    Public WithEvents op_note As NTSGridColumn
    Public WithEvents op_rma As NTSGridColumn
    Public WithEvents op_arrmat As NTSGridColumn
    Public WithEvents op_restmat As NTSGridColumn
    Public WithEvents op_apcodattp As NTSGridColumn

End Class
