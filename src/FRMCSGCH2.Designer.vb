Partial Class FRMCSGCH2
    Inherits SytaVan.FRM__CHIL

	Public WithEvents grvChia As SytaVan.NTSGridView

	Public WithEvents op_codchia As SytaVan.NTSGridColumn

	Public WithEvents op_prior As SytaVan.NTSGridColumn

	Public WithEvents xx_codlead As SytaVan.NTSGridColumn

	Public WithEvents op_oggetto As SytaVan.NTSGridColumn

	Public WithEvents xx_descr As SytaVan.NTSGridColumn

	Public WithEvents xx_citta As SytaVan.NTSGridColumn

	Public WithEvents xx_indir As SytaVan.NTSGridColumn

	Public WithEvents xx_desprob As SytaVan.NTSGridColumn

	Public WithEvents pnPulsantiTab1 As SytaVan.NTSPanel

	Public WithEvents cmdEvadiChiamata As SytaVan.NTSButton

	Public WithEvents cmdNoteChiamata As SytaVan.NTSButton

	Public WithEvents pnTab5 As SytaVan.NTSPanel

	Public WithEvents pnTab4 As SytaVan.NTSPanel

	Public WithEvents pnTab3 As SytaVan.NTSPanel

	Public WithEvents pnTab2 As SytaVan.NTSPanel

	Public WithEvents edNote As SytaVan.NTSMemoBox

	Public WithEvents pnPulsantiTab5 As SytaVan.NTSPanel

	Public WithEvents cmdRitorna As SytaVan.NTSButton

	Public WithEvents pnTab6 As SytaVan.NTSPanel

	Public WithEvents lbTab6 As SytaVan.NTSLabel

	Public WithEvents pnPulsantiTab2 As SytaVan.NTSPanel

	Public WithEvents cmdNoteAttprevc As SytaVan.NTSButton

	Public WithEvents cmdEvadiAttprevc As SytaVan.NTSButton

	Public WithEvents grAttprevc As SytaVan.NTSGrid

	Public WithEvents grvAttprevc As SytaVan.NTSGridView

	Public WithEvents ap_codchia As SytaVan.NTSGridColumn

	Public WithEvents ap_dataprev As SytaVan.NTSGridColumn

	Public WithEvents ap_oraprev As SytaVan.NTSGridColumn

	Public WithEvents ap_oggetto As SytaVan.NTSGridColumn

	Public WithEvents ap_luogo As SytaVan.NTSGridColumn

	Public WithEvents ap_note As SytaVan.NTSGridColumn

	Public WithEvents cmdStatusChiamata As SytaVan.NTSButton

	Public WithEvents cmdRpristinaAttconsc As SytaVan.NTSButton

	Public WithEvents cmdRicambi As SytaVan.NTSButton

	Public WithEvents pnPulsantiTab3 As SytaVan.NTSPanel

	Public WithEvents grAttconscd As SytaVan.NTSGrid

	Public WithEvents grvAttconscd As SytaVan.NTSGridView

	Public WithEvents acd_codattp As SytaVan.NTSGridColumn

	Public WithEvents acd_rigap As SytaVan.NTSGridColumn

	Public WithEvents acd_codattc As SytaVan.NTSGridColumn

	Public WithEvents acd_riga As SytaVan.NTSGridColumn

	Public WithEvents acd_tiporiga As SytaVan.NTSGridColumn

	Public WithEvents acd_tipoadde As SytaVan.NTSGridColumn

	Public WithEvents xxx_quant As SytaVan.NTSGridColumn

	Public WithEvents acd_prezzo As SytaVan.NTSGridColumn

	Public WithEvents acd_valore As SytaVan.NTSGridColumn

	Public WithEvents xxx_quantfa As SytaVan.NTSGridColumn

	Public WithEvents acd_prezzofa As SytaVan.NTSGridColumn

	Public WithEvents acd_valorefa As SytaVan.NTSGridColumn

	Public WithEvents apd_contoca As SytaVan.NTSGridColumn

	Public WithEvents xx_apdcontoca As SytaVan.NTSGridColumn

	Public WithEvents apd_codlavo As SytaVan.NTSGridColumn

	Public WithEvents xx_apdcodlavo As SytaVan.NTSGridColumn

	Public WithEvents apd_codart As SytaVan.NTSGridColumn

	Public WithEvents xx_apdcodart As SytaVan.NTSGridColumn

	Public WithEvents acd_paprogr As SytaVan.NTSGridColumn

	Public WithEvents pnTastieraIPad3 As SytaVan.NTSPanel

	Public WithEvents cmdAnnullaAttivita As SytaVan.NTSButton

	Public WithEvents pnTab3Top As SytaVan.NTSPanel

	Public WithEvents lbAttconscNote As SytaVan.NTSLabel

	Public WithEvents ap_codattp As SytaVan.NTSGridColumn

	Public WithEvents pnTab3Note As SytaVan.NTSPanel

	Public WithEvents edAttconscNote As SytaVan.NTSMemoBox

	Public WithEvents pnTastieraIPad4 As SytaVan.NTSPanel

	Public WithEvents pnTab4Top As SytaVan.NTSPanel

	Public WithEvents pnPulsantiTab4 As SytaVan.NTSPanel

	Public WithEvents cmdStampaChiamata As SytaVan.NTSButton

	Public WithEvents cmdAnnullaRicambi As SytaVan.NTSButton
End Class
