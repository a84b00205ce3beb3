' The program's string resources that its files name. Their texts are not in this source: each
' string holds its own name.
Namespace My.Resources
    ''' <summary>
    ''' Members of a VB Module are shared and promoted to the enclosing namespace, so callers can
    ''' write My.Resources.ERR as well as My.Resources.Resources.ERR. Friend keeps every constant
    ''' and nested class inside this assembly.
    ''' </summary>
    Friend Module Resources
        ''' <summary>
        ''' Each entry is a Const, so the compiler copies its value into every place that uses it,
        ''' and a changed value reaches only code compiled again against it. VB identifiers ignore
        ''' letter case, so a new entry must differ from all others by more than case.
        ''' </summary>
        Friend Const AGGIUNTO As String = "AGGIUNTO"
        Friend Const app_general_ID As String = "app_general_ID"
        Friend Const APPLICATION_Message_Caption As String = "APPLICATION_Message_Caption"
        Friend Const attecioneString1 As String = "attecioneString1"
        Friend Const Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERROR As String = "Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERROR"
        Friend Const Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERRORINCONSISTENT As String = "Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERRORINCONSISTENT"
        Friend Const Bradetia_Gui_SAVEDOCDETAILS_PREV_ACCETTATO As String = "Bradetia_Gui_SAVEDOCDETAILS_PREV_ACCETTATO"
        Friend Const bsnp_specializzate_InvalidFound_ext As String = "bsnp_specializzate_InvalidFound_ext"
        Friend Const CAT3912 As String = "CAT3912"
        Friend Const CERT657 As String = "CERT657"
        Friend Const creaRireclameString1 As String = "creaRireclameString1"
        Friend Const Dati_archivio_guardianRIP_string1 As String = "Dati_archivio_guardianRIP_string1"
        Friend Const dimostraIllusString1 As String = "dimostraIllusString1"
        Friend Const Documenti_Posregionale_attention As String = "Documenti_Posregionale_attention"
        Friend Const Documenti_posRegionale_dropped_in_saveddoc As String = "Documenti_posRegionale_dropped_in_saveddoc"
        Friend Const ERR As String = "ERR"
        Friend Const ERR1001 As String = "ERR1001"
        Friend Const ERR2265 As String = "ERR2265"
        Friend Const ERR2632 As String = "ERR2632"
        Friend Const ERROR_MORE_ONE_OF_TRUTH_IN_LOCAL_VAR As String = "ERROR_MORE_ONE_OF_TRUTH_IN_LOCAL_VAR"
        Friend Const ERROR_OCCURED_NO_SAVE_NO_LOG As String = "ERROR_OCCURED_NO_SAVE_NO_LOG"
        Friend Const errore_ As String = "errore_"
        Friend Const errore_duranteFileString As String = "errore_duranteFileString"
        Friend Const exc_nonEraNuovo As String = "exc_nonEraNuovo"
        Friend Const exceptionCallbackNotDefined As String = "exceptionCallbackNotDefined"
        Friend Const exceptionInvalidPassedObject As String = "exceptionInvalidPassedObject"
        Friend Const fi13 As String = "fi13"
        Friend Const fi13t As String = "fi13t"
        Friend Const frmGestionale_InsertTitle As String = "frmGestionale_InsertTitle"
        Friend Const frmGestionale_UpdateTitle As String = "frmGestionale_UpdateTitle"
        Friend Const Generic_Con_Le_Info_Del As String = "Generic_Con_Le_Info_Del"
        Friend Const Generic_Crea_Preventivo As String = "Generic_Crea_Preventivo"
        Friend Const GENERIC_Data As String = "GENERIC_Data"
        Friend Const GENERIC_Title_Clienti As String = "GENERIC_Title_Clienti"
        Friend Const gramUnaRoveatoSOURCEString1 As String = "gramUnaRoveatoSOURCEString1"
        Friend Const grupiDisneString1 As String = "grupiDisneString1"
        Friend Const Gui_Documenti_savedDocBrowser_NotifyNoClientSelected As String = "Gui_Documenti_savedDocBrowser_NotifyNoClientSelected"
        Friend Const Inserimento As String = "Inserimento"
        Friend Const LISTINI_Gui_Gestione_StringFilter_Nazione As String = "LISTINI_Gui_Gestione_StringFilter_Nazione"
        Friend Const MODIFICA As String = "MODIFICA"
        Friend Const modificaDatoString1 As String = "modificaDatoString1"
        Friend Const nc_16_Commessa_Aggiungi_Icona_Stringa As String = "nc_16_Commessa_Aggiungi_Icona_Stringa"
        Friend Const nc_16_Commessa_Icona_Stringa As String = "nc_16_Commessa_Icona_Stringa"
        Friend Const nc_stAggiungi As String = "nc_stAggiungi"
        Friend Const nc_stModifica As String = "nc_stModifica"
        Friend Const NewSavedDoc_FatturaNo_ClienteRegioneONazione As String = "NewSavedDoc_FatturaNo_ClienteRegioneONazione"
        ''' <summary>
        ''' The name and its value both contain the non-ASCII letter à. VB accepts it in
        ''' identifiers, and the source file's encoding must keep that character for the name and
        ''' the value to stay equal.
        ''' </summary>
        Friend Const Progr_fedeltà_ask_if_open_map As String = "Progr_fedeltà_ask_if_open_map"
        Friend Const Progr_fedeltà_ask_if_open_map_brief As String = "Progr_fedeltà_ask_if_open_map_brief"
        Friend Const sentence_requires_a_positive_interval As String = "sentence_requires_a_positive_interval"
        Friend Const SQLParentChild As String = "SQLParentChild"
        Friend Const tipiCliente As String = "tipiCliente"
        Friend Const tl361 As String = "tl361"
        Friend Const TnLogMov_creaMov_carico As String = "TnLogMov_creaMov_carico"
        Friend Const TnLogMov_creaMov_vendita As String = "TnLogMov_creaMov_vendita"
        Friend Const WARNING As String = "WARNING"

        ''' <summary>
        ''' Fornitori, Messaggi and rm are NotInheritable classes holding only constants. The class
        ''' itself is promoted with the module, but its entries always need the class name, as in
        ''' My.Resources.Messaggi.msg_titolo_errore.
        ''' </summary>
        Friend NotInheritable Class Fornitori
            ' Both read only as parts of the repair card's file filter (RepairEditForm's files), pairs of
            ' "description|pattern": each its name as the description of the pattern *.* (every file), as the
            ' hidden file filters are; supportati, the first pair, ends with the "|" before the second.
            Friend Const sql_vuoto As String = "sql_vuoto|*.*"
            ''' <summary>
            ''' The trailing "|" lets another pair follow by plain concatenation. If this string
            ''' stands alone, the filter ends with an empty part.
            ''' </summary>
            Friend Const supportati As String = "supportati|*.*|"
        End Class

        Friend NotInheritable Class Messaggi
            Friend Const err_articolo_sconosciuto As String = "err_articolo_sconosciuto"
            Friend Const err_associazione_articolo_non_riuscita As String = "err_associazione_articolo_non_riuscita"
            Friend Const err_no_articoli As String = "err_no_articoli"
            Friend Const err_no_file_path As String = "err_no_file_path"
            Friend Const err_precisa_inserimento As String = "err_precisa_inserimento"
            Friend Const msg_cancella_file As String = "msg_cancella_file"
            Friend Const msg_titolo_attenzione As String = "msg_titolo_attenzione"
            Friend Const msg_titolo_conferma As String = "msg_titolo_conferma"
            Friend Const msg_titolo_errore As String = "msg_titolo_errore"
        End Class

        Friend NotInheritable Class rm
            Friend Const algoritmoRifNazione_GUID_della_nazione_non_trovato As String = "algoritmoRifNazione_GUID_della_nazione_non_trovato"
            Friend Const info_msgbox As String = "info_msgbox"
            Friend Const NazioneGestione_Modifica_nazione As String = "NazioneGestione_Modifica_nazione"
            Friend Const NazioneGestione_Nuova_nazione As String = "NazioneGestione_Nuova_nazione"
            Friend Const nazioneSalva_esiste_gia_nellArchiv As String = "nazioneSalva_esiste_gia_nellArchiv"
            Friend Const nazioneSalva_una_nazione_con_descrizione As String = "nazioneSalva_una_nazione_con_descrizione"
        End Class
    End Module
End Namespace
