' Prepares the form's toolbar, memo boxes and four grids (calls, planned activities, activity
' detail and spare parts) before use. It first builds small in-memory code/description tables,
' then hands them to the grid combo columns as their lists of choices. Every other column gets a
' label through oApp.Tr, a display format and its sizes. All setup runs between
' InitControlsBeginEndInit(Me, False) and InitControlsBeginEndInit(Me, True). Errors raised during
' setup go to GestError, and the closing call still runs afterwards.
Imports system.data.sqlclient
Imports system.collections.objectmodel
Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Imports SytaVan.CLE__CLAS
Partial Public Class FRMCSGCH2
    Inherits FRM__CHIL

#Region " Codice generato dalla Maschera "

    ''' <summary>
    ''' Being Overridable, a derived form can replace or extend this setup. The tables built here
    ''' are locals, so a derived form cannot reach them after this method returns.
    ''' </summary>
    Public Overridable Sub InitControls()

        ' These locals each become the list of choices for one or more combo columns, through the
        ' NTSSetParamCMB calls further down.
        Dim dtTipoRigaco As New DataTable
        Dim dtTipoAddeco As New DataTable
        Dim dtContropartita As New DataTable
        Dim dtTipoAddet As New DataTable
        Dim dtAttrif As New DataTable
        Dim dtTiporkf As New DataTable
        Dim dtTipork As New DataTable

        ' The False call opens the initialisation phase. The True call at the end of the method
        ' closes it. Since the Catch below swallows exceptions, the closing call runs even when
        ' setup fails part way.
        InitControlsBeginEndInit(Me, False)

        Try
            'bind icone
            Try
                ' Each glyph path is the image directory plus a backslash and a file name. A
                ' directory value that already ends in a backslash would therefore produce a
                ' doubled separator. A failure anywhere in this block is ignored, so the form
                ' still opens without icons.
                tlbRecordNuovo.GlyphPath = oApp.ChildImageDir + "\recnew.gif"
                tlbRecordSalva.GlyphPath = oApp.ChildImageDir + "\recagg.gif"
                tlbRecordRipristina.GlyphPath = oApp.ChildImageDir + "\recrestore.gif"
                tlbRecordCancella.GlyphPath = oApp.ChildImageDir + "\recdelete.gif"
                tlbZoom.GlyphPath = oApp.ChildImageDir + "\zoom.gif"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir + "\options.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.gif"
            Catch ex As Exception
            End Try
            ' Runs after the glyph block and outside its inner Try, so tooltips are set even when
            ' no icon could be loaded.
            tlbMain.NTSSetToolTip()

            ' Every list table uses the same two string columns: "cod" holds the stored code and
            ' "val" holds the text shown to the user. The combo calls below pass them in the order
            ' "val", "cod".
            dtTipoRigaco.Columns.Add("cod", GetType(String))
            dtTipoRigaco.Columns.Add("val", GetType(String))
            ' Row types for activity detail lines, one letter each: for example O for labour hours
            ' and K for mileage reimbursement.
            dtTipoRigaco.Rows.Add(New String() {"O", "Ore manodopera"})
            dtTipoRigaco.Rows.Add(New String() {"K", "Rimborso chilometri"})
            dtTipoRigaco.Rows.Add(New String() {"C", "Diritto di chiamata"})
            dtTipoRigaco.Rows.Add(New String() {"V", "Vitto"})
            dtTipoRigaco.Rows.Add(New String() {"H", "Alloggio-hotel"})
            dtTipoRigaco.Rows.Add(New String() {"P", "Pedaggio"})
            dtTipoRigaco.Rows.Add(New String() {"T", "Trasporti"})
            dtTipoRigaco.Rows.Add(New String() {"F", "Forfait spese"})
            dtTipoRigaco.Rows.Add(New String() {"B", "Carburante"})
            dtTipoRigaco.Rows.Add(New String() {"A", "Altro 1"})
            dtTipoRigaco.Rows.Add(New String() {"D", "Altro 2"})
            ' AcceptChanges leaves every added row in the Unchanged state, so the list holds no
            ' pending additions.
            dtTipoRigaco.AcceptChanges()

            dtTipoAddeco.Columns.Add("cod", GetType(String))
            dtTipoAddeco.Columns.Add("val", GetType(String))
            ' The "No offerta" code is a single space, not an empty string. A lookup by exact code
            ' therefore matches only " ".
            dtTipoAddeco.Rows.Add(New String() {" ", "No offerta"})
            dtTipoAddeco.Rows.Add(New String() {"P", "A pagamento"})
            dtTipoAddeco.Rows.Add(New String() {"Q", "Parzialmente a pagamento"})
            dtTipoAddeco.Rows.Add(New String() {"G", "In garanzia"})
            dtTipoAddeco.Rows.Add(New String() {"F", "In garanzia fornitore"})
            dtTipoAddeco.Rows.Add(New String() {"C", "Compreso nel contratto di vendita"})
            dtTipoAddeco.Rows.Add(New String() {"A", "Compreso nel contratto di assistenza"})
            dtTipoAddeco.Rows.Add(New String() {"R", "A scalare dal prepagato"})
            dtTipoAddeco.Rows.Add(New String() {"D", "Altro/libero"})
            dtTipoAddeco.AcceptChanges()

            ' Same codes and texts as dtTipoAddeco, but a separate instance. The activity-detail
            ' grid and the spare-parts grid then never share one table object.
            dtTipoAddet.Columns.Add("cod", GetType(String))
            dtTipoAddet.Columns.Add("val", GetType(String))
            dtTipoAddet.Rows.Add(New String() {" ", "No offerta"})
            dtTipoAddet.Rows.Add(New String() {"P", "A pagamento"})
            dtTipoAddet.Rows.Add(New String() {"Q", "Parzialmente a pagamento"})
            dtTipoAddet.Rows.Add(New String() {"G", "In garanzia"})
            dtTipoAddet.Rows.Add(New String() {"F", "In garanzia fornitore"})
            dtTipoAddet.Rows.Add(New String() {"C", "Compreso nel contratto di vendita"})
            dtTipoAddet.Rows.Add(New String() {"A", "Compreso nel contratto di assistenza"})
            dtTipoAddet.Rows.Add(New String() {"R", "A scalare dal prepagato"})
            dtTipoAddet.Rows.Add(New String() {"D", "Altro/libero"})
            dtTipoAddet.AcceptChanges()


            ' Three-state offer status (not issued, issued, confirmed), used by the spare-parts
            ' "Offerta" column.
            dtContropartita.Columns.Add("cod", GetType(String))
            dtContropartita.Columns.Add("val", GetType(String))
            dtContropartita.Rows.Add(New String() {"N", "Non emessa"})
            dtContropartita.Rows.Add(New String() {"E", "Emessa"})
            dtContropartita.Rows.Add(New String() {"S", "Confermata"})
            dtContropartita.AcceptChanges()

            dtTiporkf.Columns.Add("cod", GetType(String))
            dtTiporkf.Columns.Add("val", GetType(String))
            ' A leading row with an empty code and empty text lets the column show blank when no
            ' invoice document is linked.
            dtTiporkf.Rows.Add(New String() {"", ""})
            dtTiporkf.Rows.Add(New String() {"A", "Fattura Imm. emessa"})
            dtTiporkf.Rows.Add(New String() {"B", "DDT emesso"})
            dtTiporkf.Rows.Add(New String() {"C", "Corrispettivo emesso"})
            dtTiporkf.Rows.Add(New String() {"E", "Nota di Addeb. emessa"})
            dtTiporkf.Rows.Add(New String() {"F", "Ric.Fiscale Emessa"})
            dtTiporkf.Rows.Add(New String() {"I", "Riemissione Ric.Fiscali"})
            dtTiporkf.Rows.Add(New String() {"J", "Nota Accr. ricevuta"})
            dtTiporkf.Rows.Add(New String() {"L", "Fattura Imm. ricevuta"})
            dtTiporkf.Rows.Add(New String() {"M", "DDT ricevuto"})
            dtTiporkf.Rows.Add(New String() {"N", "Nota Accr. emessa"})
            dtTiporkf.Rows.Add(New String() {"S", "Fatt.Ric.Fisc. Emessa"})
            dtTiporkf.Rows.Add(New String() {"T", "Carico da produzione"})
            dtTiporkf.Rows.Add(New String() {"U", "Scarico a produzione"})
            dtTiporkf.Rows.Add(New String() {"W", "Nota di prelievo"})
            dtTiporkf.Rows.Add(New String() {"Z", "Bolla di mov. interna"})
            dtTiporkf.AcceptChanges()

            ' Holds the same document types as dtTiporkf, again with a leading empty row. It feeds
            ' only the "Tipo scarico" column, while dtTiporkf serves both "Fattura Tipo" columns.
            dtAttrif.Columns.Add("cod", GetType(String))
            dtAttrif.Columns.Add("val", GetType(String))
            dtAttrif.Rows.Add(New String() {"", ""})
            dtAttrif.Rows.Add(New String() {"A", "Fattura Imm. emessa"})
            dtAttrif.Rows.Add(New String() {"B", "DDT emesso"})
            dtAttrif.Rows.Add(New String() {"C", "Corrispettivo emesso"})
            dtAttrif.Rows.Add(New String() {"E", "Nota di Addeb. emessa"})
            dtAttrif.Rows.Add(New String() {"F", "Ric.Fiscale Emessa"})
            dtAttrif.Rows.Add(New String() {"I", "Riemissione Ric.Fiscali"})
            dtAttrif.Rows.Add(New String() {"J", "Nota Accr. ricevuta"})
            dtAttrif.Rows.Add(New String() {"L", "Fattura Imm. ricevuta"})
            dtAttrif.Rows.Add(New String() {"M", "DDT ricevuto"})
            dtAttrif.Rows.Add(New String() {"N", "Nota Accr. emessa"})
            dtAttrif.Rows.Add(New String() {"S", "Fatt.Ric.Fisc. Emessa"})
            dtAttrif.Rows.Add(New String() {"T", "Carico da produzione"})
            dtAttrif.Rows.Add(New String() {"U", "Scarico a produzione"})
            dtAttrif.Rows.Add(New String() {"W", "Nota di prelievo"})
            dtAttrif.Rows.Add(New String() {"Z", "Bolla di mov. interna"})
            dtAttrif.AcceptChanges()

            dtTipork.Columns.Add("cod", GetType(String))
            dtTipork.Columns.Add("val", GetType(String))
            ' Commitment and order types, with an empty first row for lines that carry no
            ' commitment.
            dtTipork.Rows.Add(New String() {"", ""})
            dtTipork.Rows.Add(New String() {"R", "Impegno cliente"})
            dtTipork.Rows.Add(New String() {"O", "Ordine fornitore"})
            dtTipork.Rows.Add(New String() {"H", "Ordine di produzione"})
            dtTipork.Rows.Add(New String() {"X", "Impegno Trasferimento"})
            dtTipork.Rows.Add(New String() {"Q", "Preventivo"})
            ' Codes here include the symbols "#" and "$" as well as letters, so anything that
            ' reads these codes must not assume a letter.
            dtTipork.Rows.Add(New String() {"#", "Impegno di commessa"})
            dtTipork.Rows.Add(New String() {"V", "Impegno cliente aperto"})
            dtTipork.Rows.Add(New String() {"$", "Ordine fornitore aperto"})
            dtTipork.Rows.Add(New String() {"Y", "Impegno di produzione"})
            dtTipork.AcceptChanges()

            'TABELLE PER COMBO 
            Dim dtStatocod As New DataTable
            ' Declared inside the Try, unlike the other list tables, so it is only visible from
            ' here to the end of the Try block.
            dtStatocod.Columns.Add("cod", GetType(String))
            dtStatocod.Columns.Add("val", GetType(String))
            ' Call status codes, running from "to verify" through suspended and waiting states to
            ' the two closed states C and Z.
            dtStatocod.Rows.Add(New String() {"D", "Da verificare"})
            dtStatocod.Rows.Add(New String() {"A", "Aperto/da trattare"})
            dtStatocod.Rows.Add(New String() {"E", "In esecuzione"})
            dtStatocod.Rows.Add(New String() {"H", "In attesa di ricevimento apparecchio"})
            dtStatocod.Rows.Add(New String() {"I", "In attesa spedizione/riconsegna apparecchio"})
            dtStatocod.Rows.Add(New String() {"O", "Sospeso in attesa di risposta"})
            dtStatocod.Rows.Add(New String() {"S", "Sospeso/da riprendere"})
            dtStatocod.Rows.Add(New String() {"Q", "Ordinare ricambi"})
            dtStatocod.Rows.Add(New String() {"R", "In attesa di ricambi"})
            dtStatocod.Rows.Add(New String() {"C", "Chiuso con successo"})
            dtStatocod.Rows.Add(New String() {"Z", "Chiuso/non riparato"})
            dtStatocod.Rows.Add(New String() {"B", "Altro"})
            dtStatocod.AcceptChanges()

            '----- T A B
            '-------------------------------------------------------------
            '           IMPOSTAZIONI GRIGLIA 
            'chiamate
            With grvChia
                ' Column setup calls go straight to the column objects. Only the grid-level calls
                ' use the With target. Each label passes through oApp.Tr with a numeric key and
                ' the Italian text.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129847632366180482, "Griglia visualizzazione Chiamate"))
                ' The ID columns throughout use width 9 together with 0 and 999999999. The last
                ' value has exactly nine digits, so changing one of the three without the others
                ' breaks that match.
                op_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129847633031313444, "ID Chiamata"), "0", 9, 0, 999999999)
                op_prior.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847675907823978, "Priorità"), 0, True)
                xx_codlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847633959825660, "Lead"), 0, True)
                op_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847634113591330, "Oggetto"), 0, True)
                xx_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847634291205572, "Articolo"), 0, True)
                xx_citta.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847634461348824, "Città"), 0, True)
                xx_indir.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847634596168454, "Indirizzo"), 0, True)
                xx_desprob.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129847634743283478, "Problema"), 0, True)
                ' The call status combo reads from dtStatocod, so a stored status code outside
                ' that table has no matching entry.
                op_status.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130505128213210888, "Status"), dtStatocod, "val", "cod")
                ' Item code goes through the table-bound string variant with 1, the same argument
                ' used for the item columns of the other grids.
                op_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130505127495979922, "Cod. articolo"), 1, True)
                op_matric1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130505127511406870, "Matricola"), 0, True)
                xx_telef.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130505127524454042, "Telefono"), 0, True)
                ' Names the column backcolor_op_prior. None of the columns set up above has that
                ' name, so the grid's bound data has to supply it.
                .AddColumnBackColor("backcolor_op_prior")
                ' Delete, update and insert are all switched off and the grid is disabled, so the
                ' call list only displays rows.
                .NTSAllowDelete = False
                .NTSAllowUpdate = False
                .NTSAllowInsert = False
                .Enabled = False
            End With
            'attività prevista
            With grvAttprevc
                ' Planned activities grid. Like the call grid, it is fully read-only and disabled
                ' below.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129848317890464662, "Griglia visualizzazione Attività da svolgere"))
                ap_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129848318072662373, "ID Chiamata"), "0", 9, 0, 999999999)
                ap_dataprev.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129848318222711363, "Data"), True)
                ' The "00.00" format with an upper value of 23.59 treats the time as hours.minutes
                ' in one decimal. For example, 14.30 is half past two in the afternoon, and 23.59
                ' is the last minute of the day. A width of 5 fits "23.59" exactly.
                ap_oraprev.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129848318974255058, "Ora"), "00.00", 5, 0, NTSCDec(23.59))
                ap_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129848319232763903, "Oggetto"), 0, True)
                ap_luogo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129848319313276328, "Luogo"), 0, True)
                ap_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129848319464448293, "Note"), 0, True)
                ap_codattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129875102349409608, "Codice attività prevista"), "0", 9, 0, 999999999)
                ' Same locks as the call grid: no delete, no update, no insert, and the control is
                ' disabled.
                .NTSAllowDelete = False
                .NTSAllowUpdate = False
                .NTSAllowInsert = False
                .Enabled = False
            End With
            'attività eseguita
            With edAttconscNote
                ' Memo box for the notes of the performed activity. It uses the same arguments (0,
                ' True) as the general notes box edNote.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129848274635184688, "Note"), 0, True)
            End With
            'griglia dettaglio attività eseguita
            With grvAttconscd
                .NTSSetParam(oMenu, oApp.Tr(Me, 129446484059082031, "Griglia dettaglio Attività eseguite"))
                ' These first three ID columns use their own field names as labels instead of
                ' readable text.
                acd_codattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446485099150391, "acd_codattp"), "0", 9, 0, 999999999)
                acd_rigap.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446485283330078, "acd_rigap"), "0", 9, 0, 999999999)
                acd_codattc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446485406640625, "acd_codattc"), "0", 9, 0, 999999999)
                acd_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446485596484375, "Riga"), "0", 9, 0, 999999999)
                ' The row type and charge type combos take their lists from dtTipoRigaco and
                ' dtTipoAddeco, built above.
                acd_tiporiga.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446486809287109, "Tipo riga"), dtTipoRigaco, "val", "cod")
                acd_tipoadde.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446486828378906, "Tipo addebito"), dtTipoAddeco, "val", "cod")
                ' xxx_quant and acd_quant share the label "Quantità" and the quantity format, and
                ' so do the two invoiced-quantity columns below. Each pair must keep the same
                ' format so that both show a value the same way.
                xxx_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487126357422, "Quantità"), oApp.FormatQta, 15)
                acd_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131012369780330334, "Quantità"), oApp.FormatQta, 15)
                ' Cost and value use the amounts format, while quantities use the quantity format.
                ' Both have width 15.
                acd_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487145634766, "Costo un."), oApp.FormatImporti, 15)
                acd_valore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487164023437, "Valore"), oApp.FormatImporti, 15)
                xxx_quantfa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487373359375, "Qtà fatt."), oApp.FormatQta, 15)
                acd_quantfa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131012369898543008, "Qtà fatt."), oApp.FormatQta, 15)
                acd_prezzofa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487394970703, "Prezzo fatt."), oApp.FormatImporti, 15)
                acd_valorefa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446487413642578, "Valore fatt."), oApp.FormatImporti, 15)
                ' Every table-bound code column is followed by an xx_ text column for its
                ' description. Keep the two together when moving or removing either one.
                apd_contoca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446487625908203, "Conto CA"), 12)
                xx_apdcontoca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446487645341797, "Descr. conto CA"), 0, True)
                apd_codlavo.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446487850019531, "Lavorazione"), 190)
                xx_apdcodlavo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446487869843750, "Descr. lavorazione"), 0, True)
                apd_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129446488063759766, "Articolo"), 1, True)
                xx_apdcodart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446488082744141, "Descr. articolo"), 0, True)
                acd_paprogr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446488450166016, "acd_paprogr"), "0", 9, 0, 999999999)

                ' Only delete and insert are turned off here. Update is left at its default and
                ' the grid stays enabled, unlike the two grids above.
                .NTSAllowDelete = False
                .NTSAllowInsert = False
            End With
            'mem box note 
            With edNote
                ' General notes memo box, set up like edAttconscNote.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129848507415019068, "Note"), 0, True)
            End With
            'griglia ricambi
            With grvNnricambi
                ' Spare-parts grid: the widest grid on the form, with stock movement, invoicing,
                ' commitment and analytic-accounting columns.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129446492577802734, "Griglia ricambi"))

                ' Check columns in this grid store "S" for checked and "N" for unchecked.
                xx_seleziona.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129473456755732781, "Selezione"), "S", "N")
                ri_codrica.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446493281562500, "ri_codrica"), "0", 9, 0, 999999999)
                ri_codlead.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446493381718750, "ri_codlead"), "0", 9, 0, 999999999)
                ri_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446493467568359, "ri_codchia"), "0", 9, 0, 999999999)
                ri_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129446493741972656, "Articolo"), 1, True)
                ' The two item descriptions use width 40 and False, while the read-only xx_
                ' descriptions elsewhere use 0 and True.
                ri_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446494233417969, "Descr. articolo"), 40, False)
                ri_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446494457685547, "Descr. (2) articolo"), 40, False)
                ' The notes column passes one more True argument than the other string columns.
                ri_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446494808886719, "Note"), 0, True, True)
                ri_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446495384785156, "U.M."), 3, False)
                ri_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446495665136719, "Quantità"), oApp.FormatQta, 15)
                ' Unit cost here uses the unit-price format, whereas the activity-detail grid uses
                ' the amounts format for its "Costo un." column.
                ri_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446495972470703, "Costo un."), oApp.FormatPrzUn, 15)
                ri_valore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446495994082031, "Valore"), oApp.FormatImporti, 15)
                ' Uses dtTipoAddet, the separate copy of the charge type list.
                ri_tipoadde.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446496869931641, "Tipo addebito"), dtTipoAddet, "val", "cod")
                ri_fatturato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129446497330820312, "Fatturato"), "S", "N")
                ri_scamat.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129446497536230469, "Scaricato"), "S", "N")
                ri_genimp.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129446497698955078, "Impegnato"), "S", "N")
                '-------------
                ri_unmisfa.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446498141162109, "U.M. da fatt."), 3, False)
                ' The "to be invoiced" block mirrors the cost block above: unit of measure,
                ' quantity, price and value, each with the same format as its counterpart.
                ri_quantfa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446498472089844, "Qtà da fatt."), oApp.FormatQta, 15)
                ri_prezzofa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446498494345703, "Prezzo fatt."), oApp.FormatPrzUn, 15)
                ri_valorefa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446498512060547, "Valore fatt."), oApp.FormatImporti, 15)
                ri_codiva.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446499194003906, "Codice Iva"), 110)
                xx_codiva.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446499547617187, "Descr. Iva"), 0, True)
                ' Contra account uses 127, the same argument as the cost/unload contra account
                ' further down.
                ri_controp.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446499944482422, "Contropartita"), 127)
                xx_controp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446500160439453, "Descr. contropartita"), 0, True)
                ri_causale.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446500421503906, "Causale"), 87)
                xx_causale.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446500602333984, "Descr. causale"), 0, True)
                ri_codmaga.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446500875839844, "Magazzino"), 200)
                xx_codmaga.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446500900361328, "Descr. magazzino"), 0, True)

                ' Offer status combo, fed by the three-row dtContropartita table.
                ri_conferm.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446514574804687, "Offerta"), dtContropartita, "val", "cod")
                ri_matric.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446510300917969, "Matricola"), 30, True) 'dimensione cmb
                ' Set after the NTSSetParamSTR call for the same column.
                ri_matric.NTSForzaVisZoom = True

                ' Analytic account uses 12, the same argument as apd_contoca in the
                ' activity-detail grid.
                ri_contoca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129446511818310547, "Conto CA"), 12)
                xx_contoca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446511842373047, "Descr. conto CA"), 0, True)
                ' Commitment type comes from dtTipork, whose first row is empty. Its year, series,
                ' number and row columns follow.
                xx_motipork.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446515387529297, "Tipo impegno"), dtTipork, "val", "cod")

                ' Year columns use width 4 with 0 and 9999, which fits a four-digit year.
                ri_moanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446515719833984, "Anno impegno"), "0", 4, 0, 9999)
                ' SerieMaxLen sets the length of all three series columns (commitment, unload and
                ' invoice), so the three always share one length.
                ri_moserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446516176953125, "Serie impegno"), SerieMaxLen, False)
                ri_monumord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446516356464844, "Numero impegno"), "0", 9, 0, 999999999)
                ri_moriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446516527324219, "Riga impegno"), "0", 9, 0, 999999999)
                ' Unload document type comes from dtAttrif and is followed by its own year,
                ' series, number and row.
                xx_mmtipork.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129446516832421875, "Tipo scarico"), dtAttrif, "val", "cod")
                ri_mmanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446516889316406, "Anno scarico"), "0", 4, 0, 9999)
                ri_mmserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446516906513672, "Serie scarico"), SerieMaxLen, False)
                ri_mmnumdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446516939423828, "Numero scarico"), "0", 9, 0, 999999999)
                ri_mmriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446516959394531, "Riga scarico"), "0", 9, 0, 999999999)
                ri_codattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446517588017578, "cod. attiv. prev."), "0", 9, 0, 999999999)
                ri_opnome.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446517890332031, "Operatore ultima modifica"), 20, True)
                ri_libstr1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129446518267958984, "Campo libero stringa"), 20, True)
                ri_libint1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446518399960937, "Campo libero intero"), "0", 9, 0, 999999999)
                ri_codattc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446518651376953, "ID attività eseguita"), "0", 9, 0, 999999999)
                ' Six cost discounts and six invoiced discounts all use the discount format with
                ' width 6.
                ri_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446518974003906, "Sconto 1"), oApp.FormatSconti, 6)
                ri_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519314599609, "Sconto 2"), oApp.FormatSconti, 6)
                ri_scont3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519332597656, "Sconto 3"), oApp.FormatSconti, 6)
                ri_scont4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519348554687, "Sconto 4"), oApp.FormatSconti, 6)
                ri_scont5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519365283203, "Sconto 5"), oApp.FormatSconti, 6)
                ri_scont6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519390175781, "Sconto 6"), oApp.FormatSconti, 6)
                ri_scontfa1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519768369141, "Sconto fatt. 1"), oApp.FormatSconti, 6)
                ri_scontfa2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519784482422, "Sconto fatt. 2"), oApp.FormatSconti, 6)
                ri_scontfa3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519799589844, "Sconto fatt. 3"), oApp.FormatSconti, 6)
                ri_scontfa4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519816435547, "Sconto fatt. 4"), oApp.FormatSconti, 6)
                ri_scontfa5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519832812500, "Sconto fatt. 5"), oApp.FormatSconti, 6)
                ri_scontfa6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129446519853613281, "Sconto fatt. 6"), oApp.FormatSconti, 6)
                ' Cost/unload contra account paired with its description column, using the same
                ' 127 argument as ri_controp.
                ri_contropco.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129546137440498609, "Controp. costro-scarico"), 127)
                xx_contropco.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129546137440654879, "Descr. controp. costo-scarico"), 0, True)
                ' Cost centre, job, and line/family columns, each with its description column.
                ' Line/family is the only string-coded one of the three.
                ri_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129808566210631717, "Centro CA"), 97)
                xx_codcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129808566210787965, "Descr. centro CA"), 0, True)
                ri_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129808566210944213, "Commessa"), 10)
                xx_commeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129808566211100461, "Descr. commessa"), 0, True)
                ri_codcfam.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129808566211256709, "Linea/famiglia"), 99, False)
                xx_codcfam.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129808566211412957, "Descr. linea/famiglia"), 0, True)
                ' The xx_ and ri_ invoice type columns both read from dtTiporkf, so both show the
                ' same list and the same empty first entry.
                ri_mmtiporkf.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129663472956953125, "Fattura Tipo"), dtTiporkf, "val", "cod")
                xx_mmtiporkf.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129663472956953126, "Fattura Tipo"), dtTiporkf, "val", "cod")
                ' Invoice reference columns follow the same year/series/number/row layout as the
                ' commitment and unload references.
                ri_mmannof.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129663472978056641, "Fattura Anno"), "0", 4, 0, 9999)
                ri_mmserief.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129663472988056641, "Fattura Serie"), SerieMaxLen, False)
                ri_mmnumdocf.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129663473002861329, "Fattura Numero"), "0", 9, 0, 999999999)
                ri_mmrigaf.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129663473017255860, "Fattura Riga"), "0", 9, 0, 999999999)
            End With

            ' Runs only after every grid column is configured, so the script sees the finished
            ' setup. If an exception occurs earlier, control jumps to the Catch and this call is
            ' skipped.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' Passes the exception, the form, oApp.InfoError and the error log file to GestError.
            ' After this, control falls through to the closing InitControlsBeginEndInit call.
            Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        ' Closes the phase opened at the start. It is reached both after normal completion and
        ' after the Catch.
        InitControlsBeginEndInit(Me, True)
    End Sub

#End Region

End Class
