' The program's message, caption, key and SQL-fragment constants that its files name. Their texts are
' not in this source: each constant holds its own name.

Friend NotInheritable Class IT_string
    ''' <summary>
    ''' Each value repeats its constant's name character for character, so renaming a constant here
    ''' also changes the string every caller receives, not only the identifier.
    ''' </summary>
    Public Const NegozioFacile As String = "NegozioFacile"
    Public Const chinonimelistino As String = "chinonimelistino"
    Public Const elmliequi As String = "elmliequi"
    Public Const elmlifami As String = "elmlifami"
    Public Const elmlitagl As String = "elmlitagl"
    Public Const inventcomplfin As String = "inventcomplfin"
    Public Const lingua As String = "lingua"
    Public Const msgnochange As String = "msgnochange"
    Public Const msgnochangeselect As String = "msgnochangeselect"
    Public Const nuovoin As String = "nuovoin"
    Public Const operfail As String = "operfail"
    Public Const searchmodeactive As String = "searchmodeactive"
    Public Const selectrowdel As String = "selectrowdel"
    Public Const versionelocale As String = "versionelocale"
    Public Const versionercrippatamaximpheduto As String = "versionercrippatamaximpheduto"
    Public Const versiongratuita As String = "versiongratuita"
End Class

Friend NotInheritable Class ABMessages
    Public Const Confirm_view_closing As String = "Confirm_view_closing"
    Public Const Confirm_view_closing_caption As String = "Confirm_view_closing_caption"
    Public Const FileName_allready_exist As String = "FileName_allready_exist"
    Public Const FileName_allready_exist_caption As String = "FileName_allready_exist_caption"
    Public Const Modello_caricamento_errore As String = "Modello_caricamento_errore"
    Public Const Modello_caricamento_errore_caption As String = "Modello_caricamento_errore_caption"
    ' A SaveFileDialog filter: description|pattern.
    Public Const MODELLO_XLS_PROGRAM_DESCRIPTION As String = "MODELLO_XLS_PROGRAM_DESCRIPTION|*." & ABConstants.MODELLO_XLS_EXT
End Class

Friend NotInheritable Class ABConstants
    ''' <summary>
    ''' Kept without a leading dot because the filter in ABMessages puts "*." in front of it, giving
    ''' *.xlsx; a value written as .xlsx would produce *..xlsx.
    ''' </summary>
    Public Const MODELLO_XLS_EXT As String = "xlsx"
End Class

Friend NotInheritable Class CNF
    Public Const Conferma As String = "Conferma"
    Public Const DeleteError As String = "DeleteError"
    Public Const DeleteStr As String = "DeleteStr"
    Public Const UnCheckAll_Dipartimenti As String = "UnCheckAll_Dipartimenti"
End Class

Friend NotInheritable Class LOG_APP
    Public Const Error1 As String = "Error1"
    Public Const Msg1 As String = "Msg1"
End Class

Friend NotInheritable Class SQLCostanti
    ' Columns of the layouts' table that ReportDataBuilder.CreateDataSet builds (hidden names): the layout's own file (none for
    ' a built-in one), its model file name, its subtype (the ReportTypeResolver.eTIPI_REPORT it is) and its kind (the name of
    ' its layouts' folder).
    Public Shared ReadOnly DBT_Reports_IDReport As String = ResourceStringResolver.GetString(358710718)
    ''' <summary>
    ''' Unlike the constants around them, these four fields and the IDReport field above are Shared
    ''' ReadOnly and get their values from ResourceStringResolver when the class's shared fields are
    ''' first initialised. They cannot appear in Const expressions or attribute arguments. An
    ''' exception in that lookup reaches the caller wrapped in a TypeInitializationException when
    ''' SQLCostanti is first touched.
    ''' </summary>
    Public Shared ReadOnly DBT_Reports_PathFile As String = ResourceStringResolver.GetString(358710689)
    Public Shared ReadOnly DBT_Reports_SottotipoReport As String = ResourceStringResolver.GetString(358710675)
    Public Shared ReadOnly DBT_Reports_TipoReport As String = ResourceStringResolver.GetString(358686388)
    Public Const PRM_NOMETITOLARITRATT As String = "PRM_NOMETITOLARITRATT"
    Public Const PRM_RAGSOCTITOLARITRATT As String = "PRM_RAGSOCTITOLARITRATT"
End Class

Friend NotInheritable Class _cs
    Public Const CONFIRM As String = "CONFIRM"
    Public Const DELETING_RECORD As String = "DELETING_RECORD"
    Public Const EDIT_NOTALLOW_BECAUSEIDEGOOD As String = "EDIT_NOTALLOW_BECAUSEIDEGOOD"
    Public Const FILTRO_DEI_FILTRI_NO_SALVATAGGIO As String = "FILTRO_DEI_FILTRI_NO_SALVATAGGIO"
    Public Const ObjectFilteringModule As String = "ObjectFilteringModule"
    Public Const WARNING As String = "WARNING"
End Class

''' <summary>
''' A second class named msg lives in namespace bsd. Code inside that namespace resolves the bare
''' name msg to bsd.msg first, so it needs Global.msg to reach this class.
''' </summary>
Friend NotInheritable Class msg
    Public Const btn_NOERROR As String = "btn_NOERROR"
    Public Const ERRORE_CENTRO_RIPARAZIONE As String = "ERRORE_CENTRO_RIPARAZIONE"
End Class

Friend NotInheritable Class conf
    Public Const displaySupport_errors_CaratteristicheDato As String = "displaySupport_errors_CaratteristicheDato"
End Class

Friend NotInheritable Class impConst
    Public Const sGid2 As String = "sGid2"
    Public Const sGidSistema As String = "sGidSistema"
    Public Const sSegno As String = "sSegno"
End Class

' The sales-by-supplier-and-brand queries (frmVendutoPerFornitoreEMarca): the invoiced article rows between two dates,
' summed by supplier and brand (whereScadenzaPrev) or by article too (whereScadenzaCons), in the order of the columns of
' VendutoPerFornitoreEMarca (...WIthBarCode: the bar code first), whose last are the supplier's code and name and the
' article's bar code (none when summed by brand); whereFornitori, appended, keeps one supplier. The caller names the start
' and end dates alike, so the values are taken by position: start, end, payment text, supplier. An issued row (docRig)
' holds its list price with VAT as listinoNettoIvato (net of VAT: listinoNetto), its price sold with VAT as listinoIvato.
Friend NotInheritable Class mdb
    Public Const DBSCADENZARIO_DATA_DEL_PAGAMENTO As String = "DBSCADENZARIO_DATA_DEL_PAGAMENTO"
    Public Const GETDATA_DATA_FINE_FINE_MESE_PREVISIONE_PAGAMENTO As String = "GETDATA_DATA_FINE_FINE_MESE_PREVISIONE_PAGAMENTO"
    Public Const ID_FORNITORE As String = "ID_FORNITORE"
    ''' <summary>
    ''' It is appended after the query's HAVING COUNT(*) &gt; 0, so its AND extends that HAVING
    ''' condition. The supplier test therefore applies to the grouped rows, and its placeholder is
    ''' the last one in the text.
    ''' </summary>
    Public Const whereFornitori As String = " AND f.idFornitore = ?"
    ''' <summary>
    ''' These are the sixteen columns both queries share. Each is either an aggregate of v's
    ''' per-article sums or a supplier or brand key: discount percent 100*(listino-euro)/listino,
    ''' discount amount, takings, stock, an empty column, quantity, net takings, average price
    ''' euro/quantita, then keys and the largest obsoleto value. Both divisions give 0 when their
    ''' divisor sums to zero. Example: listino 200, euro 170 and quantita 4 give 15, 30, 170 and
    ''' 42.5.
    ''' </summary>
    Private Const venduto As String = "f.idFornitore, f.descrizione, p.descrizione, " &
        "CASE WHEN SUM(v.listino) <> 0 THEN 100 * (SUM(v.listino) - SUM(v.euro)) / SUM(v.listino) ELSE 0 END, SUM(v.listino) - SUM(v.euro), " &
        "SUM(v.euro), SUM(v.giacenza), NULL, SUM(v.quantita), SUM(v.netto), " &
        "CASE WHEN SUM(v.quantita) <> 0 THEN SUM(v.euro) / SUM(v.quantita) ELSE 0 END, p.idProduttore, f.idFornitore, MAX(v.obsoleto), " &
        "f.idFornitore, f.descrizione, "
    ''' <summary>
    ''' Builds one row per article (GROUP BY a.gid) by summing its issued rows in the period with
    ''' the given payment mode; netto scales the net list price by the ratio of sold to list price.
    ''' Example: Qta 2, listinoNetto 10, listinoNettoIvato 12.2 and listinoIvato 9.76 give listino
    ''' 24.4, euro 19.52 and netto 2*10*9.76/12.2 = 16. The LEFT JOINs keep articles whose supplier
    ''' or brand has no match; their name columns come back NULL, and they group together under a
    ''' NULL key.
    ''' </summary>
    Private Const vendutoDa As String = "FROM (SELECT a.gid, a.idArticolo, a.fornitore, a.idProduttore, a.giacenza, a.fuoriAssortimento AS obsoleto, SUM(r.Qta) AS quantita, " &
        "SUM(r.Qta * r.listinoNettoIvato) AS listino, SUM(r.Qta * r.listinoIvato) AS euro, SUM(r.Qta * r.listinoNetto * r.listinoIvato / r.listinoNettoIvato) AS netto " &
        "FROM docRig r JOIN docTes d ON d.gid = r.idDocTes JOIN articolo a ON a.gid = r.idArticolo " &
        "WHERE d.dataDoc >= ? AND d.dataDoc <= ? AND d.modalitaPagamento = ? GROUP BY a.gid) v " &
        "LEFT JOIN fornitore f ON f.gid = v.fornitore LEFT JOIN produttori p ON p.gid = v.idProduttore "
    ''' <summary>
    ''' Adds v.gid to the grouping, so each group holds the single row v has for one article, and
    ''' the sums carry just that article's values. v.idArticolo appears twice, as the first of 18
    ''' columns and as the last.
    ''' </summary>
    Public Const whereScadenzaCons As String = "SELECT v.idArticolo, " & venduto & "v.idArticolo " & vendutoDa & "GROUP BY f.gid, p.gid, v.gid HAVING COUNT(*) > 0"
    ''' <summary>
    ''' Groups only by supplier and brand, so the sums add up every article of each pair. The
    ''' closing NULL sits at the end, where the per-article query puts the bar code, giving 17
    ''' columns to that query's 18.
    ''' </summary>
    Public Const whereScadenzaPrev As String = "SELECT " & venduto & "NULL " & vendutoDa & "GROUP BY f.gid, p.gid HAVING COUNT(*) > 0"
End Class

Friend NotInheritable Class ApliNero
    Public Const appCode As String = "appCode"
    Public Const TipoBollettaSpecialeAcconto As String = "TipoBollettaSpecialeAcconto"
End Class

Friend NotInheritable Class LuoghiSalvataggio
    Public Const P2553005 As String = "P2553005"
End Class

Friend NotInheritable Class Localizzazione
    Public Const CONFERMA_ELIMINAZIONE_NA As String = "CONFERMA_ELIMINAZIONE_NA"
    Public Const DETTAGLIO_DATO_NA As String = "DETTAGLIO_DATO_NA"
    Public Const ELIMINAZIONE_DATO_NA As String = "ELIMINAZIONE_DATO_NA"
    Public Const ERRORE_RILETTURA_LISTA_DATI As String = "ERRORE_RILETTURA_LISTA_DATI"
    Public Const ERRORE_SALVATAGGIO_DATI As String = "ERRORE_SALVATAGGIO_DATI"
    Public Const IMPOSSIBILE_ELIMINARE_RECORD_NA As String = "IMPOSSIBILE_ELIMINARE_RECORD_NA"
    Public Const IMPOSSIBILE_FILTRARE As String = "IMPOSSIBILE_FILTRARE"
    Public Const INFORMAZIONE_NA As String = "INFORMAZIONE_NA"
    Public Const SELEZIONA_UN_RECORD_NA As String = "SELEZIONA_UN_RECORD_NA"
End Class

Friend NotInheritable Class e
    Public Const CANNOT_EDIT_MISSINIG_SECURITY As String = "CANNOT_EDIT_MISSINIG_SECURITY"
    Public Const CUSTOMIZE_GRID_WARNING As String = "CUSTOMIZE_GRID_WARNING"
    Public Const DELETING_ERROR As String = "DELETING_ERROR"
    Public Const ERR_SAVE_COLORE As String = "ERR_SAVE_COLORE"
    Public Const IN_READONLY_MODE_MAYBECHANGEDSOMETHING As String = "IN_READONLY_MODE_MAYBECHANGEDSOMETHING"
    Public Const SAVE_NEW_COLORE_ERROR As String = "SAVE_NEW_COLORE_ERROR"
End Class

Friend NotInheritable Class z
    Public Const azienda_capofila_msg_01 As String = "azienda_capofila_msg_01"
    Public Const beniStrumentali_confirm_cancella As String = "beniStrumentali_confirm_cancella"
    Public Const causale_max_versione_sa_ltd As String = "causale_max_versione_sa_ltd"
    Public Const err_001 As String = "err_001"
    Public Const es_account_limit As String = "es_account_limit"
    Public Const esiste_gia As String = "esiste_gia"
    Public Const filtro_possibile_solo_classic_ltd As String = "filtro_possibile_solo_classic_ltd"
    Public Const msg_err_gen_catch_msg As String = "msg_err_gen_catch_msg"
    Public Const msg_err_gen_catch_msg_con_fatture_presenti As String = "msg_err_gen_catch_msg_con_fatture_presenti"
    Public Const not_permitted_es_account As String = "not_permitted_es_account"
    Public Const sa_ltd As String = "sa_ltd"
End Class

Namespace ac
    Friend NotInheritable Class str
        Public Const immIcon As String = "immIcon"
        Public Const iniCodiceCassa As String = "iniCodiceCassa"
        Public Const iniSdcCodicePagamentoBankomat As String = "iniSdcCodicePagamentoBankomat"
        Public Const iniSdcCodicePagamentoBonificoBancario As String = "iniSdcCodicePagamentoBonificoBancario"
        Public Const iniSdcCodicePagamentoChidere As String = "iniSdcCodicePagamentoChidere"
        Public Const iniSdcCodicePagamentoCreditCardNotDefined As String = "iniSdcCodicePagamentoCreditCardNotDefined"
        Public Const iniSdcSezione As String = "iniSdcSezione"
        Public Const movimentoSdc As String = "movimentoSdc"
        Public Const movimentoSdcScontoAggiuntoSuPrimoRigo As String = "movimentoSdcScontoAggiuntoSuPrimoRigo"
        Public Const movimentoSdcSoloDescrizione As String = "movimentoSdcSoloDescrizione"
        ''' <summary>
        ''' This is the only name in this file with a non-ASCII letter. The source must be saved in
        ''' an encoding that keeps à, or both the identifier and its string change.
        ''' </summary>
        Public Const scaricoCardFedeltà As String = "scaricoCardFedeltà"
        Public Const scaricoCodiceFormaPag As String = "scaricoCodiceFormaPag"
        Public Const scaricoNumericoPReportSDC As String = "scaricoNumericoPReportSDC"
        Public Const scaricoPagato As String = "scaricoPagato"
        Public Const scaricoPagatoADebito As String = "scaricoPagatoADebito"
        Public Const scaricoQtaNegativa As String = "scaricoQtaNegativa"
        Public Const sdcCodiceCassa As String = "sdcCodiceCassa"
        Public Const valorePassatoNonValido As String = "valorePassatoNonValido"
    End Class
End Namespace

Namespace bsd
    ''' <summary>
    ''' This is the counterpart of the global msg class: inside namespace bsd, this one wins for the
    ''' bare name msg.
    ''' </summary>
    Friend NotInheritable Class msg
        Public Const NUMERO_NON_VALIDO As String = "NUMERO_NON_VALIDO"
    End Class
End Namespace

Namespace cfg
    Friend NotInheritable Class strings
        Public Const Demo_Editor_Etichetta As String = "Demo_Editor_Etichetta"
        Public Const Demo_Salva_Configurazione As String = "Demo_Salva_Configurazione"
        Public Const LogTitleErrore As String = "LogTitleErrore"
        Public Const MsgCancellazioneAvvenuto1 As String = "MsgCancellazioneAvvenuto1"
        Public Const NessunRecordSelezionato As String = "NessunRecordSelezionato"
        Public Const NessunRecordSelezionatoLong As String = "NessunRecordSelezionatoLong"
        Public Const msgExceptionGrave As String = "msgExceptionGrave"
    End Class
End Namespace

Namespace stringhe.COMMON
    Friend NotInheritable Class cnf_resources
        ''' <summary>
        ''' Reached as stringhe.COMMON.cnf_resources from outside that namespace. Like the others,
        ''' its value is the bare constant name without any namespace path.
        ''' </summary>
        Public Const cnf_dipartimenti As String = "cnf_dipartimenti"
    End Class
End Namespace
