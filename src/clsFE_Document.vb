Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.IO


Public Class clsFE_Document
    ''' <summary>
    ''' One clsFE_Riga per DettagliLinee block, in the order they are counted; replaced by a new
    ''' list on every completed load and Nothing when the load stops at the RiferimentoFattura
    ''' check.
    ''' </summary>
    Private listaRighe As List(Of clsFE_Riga)
    Private clienteAnagrafica As clsFE_Anagrafica
    Private aziendaAnagrafica As clsFE_Anagrafica
    ''' <summary>
    ''' Created in caricaFile only after the RiferimentoFattura check passes, so it is Nothing
    ''' whenever the load stops early; the two-argument constructor tests for that before setting
    ''' the note.
    ''' </summary>
    Private _registroprotocollo As TextRecord
    Private riepilogo As List(Of clsFE_DatiRiepilogo)
    Private _SDI_ID As String = String.Empty
    Private datiGeneraliFE As clsFE_DatiGenrali
    Private _fullPath As String
    Private elencoScadenze As List(Of clsFE_Scadenza)
    ''' <summary>
    ''' False by default and after an aborted load; set True only as the last step of caricaFile, so
    ''' True means every loader ran without throwing.
    ''' </summary>
    Private _isFileLoaded As Boolean


    ''' <summary>
    ''' Loads nothing: every list and record stays Nothing and isFileLoaded stays False unless the
    ''' caller sets them through the properties.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Gives a file without an extension a .xml extension on disk before loading; for example a
    ''' file named fattura is moved to fattura.xml, and that new path is stored and loaded.
    ''' </summary>
    Sub New(fullPath As String)
        Try
            If String.IsNullOrWhiteSpace(Path.GetExtension(fullPath)) Then
                ' If the move throws, for instance because the target name already exists, the
                ' exception is swallowed before the path is changed, so the original name is
                ' stored and loaded instead.
                File.Move(fullPath, fullPath & ".xml")
                fullPath = fullPath & ".xml"
            End If
        Catch
        End Try
        _fullPath = fullPath
        caricaFile(_fullPath)
    End Sub

    ''' <summary>
    ''' Me.New loads the file before _SDI_ID is assigned, so the protocol record's note is set again
    ''' with sdi_id once it is stored.
    ''' </summary>
    Sub New(fullPath As String, sdi_id As String)
        Me.New(fullPath)
        _SDI_ID = sdi_id
        If _registroprotocollo IsNot Nothing Then _registroprotocollo.SetNote(_SDI_ID)
    End Sub

    ''' <summary>
    ''' Reads in a fixed order: the RiferimentoFattura gate, the protocol record, general data,
    ''' supplier and customer details, then the lines, summary and payment loaders. Single-valued
    ''' tags are looked up through HasChildWithTag and GetChildContent, and a missing tag leaves the
    ''' matching field at its default instead of raising an error. The message boxes are modal, so
    ''' the call can wait on the user.
    ''' </summary>
    Sub caricaFile(path As String)
        Dim tagName As String
        Dim XMLparser As New Chilkat.Xml
        Dim risposta As DialogResult
        XMLparser.LoadXmlFile(path)

        tagName = "RiferimentoFattura"
        If XMLparser.HasChildWithTag(tagName) Then

            Dim numDoc As String = XMLparser.GetChildContent(tagName)
            ' Only the contents 1 and 0 pass silently; any other value, including an empty tag,
            ' prompts the user, and answering Yes continues exactly as the silent case does.
            If Not (numDoc = "1" Or numDoc = "0") Then
                ' se non ci sono rif doc chiede conferma
                risposta = XtraMessageBox.Show("Non ci sono riferimenti ad un documento associato, procedere comunque?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If risposta = Windows.Forms.DialogResult.No Then
                    ' Fields that caricaFile has not yet reached are left untouched, so on a new
                    ' instance the records and lists stay Nothing.
                    _isFileLoaded = False
                    Exit Sub
                End If
            End If
        Else
            ' A file with no RiferimentoFattura tag is rejected outright, without the option to
            ' continue that an unexpected value gets.
            XtraMessageBox.Show("Il file non contiene le informazioni necessarie", "Documento Fatture Elettroniche", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _isFileLoaded = False
            Exit Sub
        End If
        _registroprotocollo = New TextRecord
        _registroprotocollo.SetNote(_SDI_ID)


        ' DataProt, TipoDocumento and Operatore fill the protocol record's title, code and label;
        ' each setter is skipped when its tag is missing.
        tagName = "DataProt"
        If XMLparser.HasChildWithTag(tagName) Then
            _registroprotocollo.SetTitle(XMLparser.GetChildContent(tagName))
        End If

        tagName = "TipoDocumento"
        If XMLparser.HasChildWithTag(tagName) Then
            _registroprotocollo.SetCode(XMLparser.GetChildContent(tagName))
        End If

        tagName = "Operatore"
        If XMLparser.HasChildWithTag(tagName) Then
            ' Operatore is read as an integer and stored through CStr as that number's decimal
            ' text, not as the tag's literal content.
            _registroprotocollo.SetLabel(CStr(XMLparser.GetChildIntValue(tagName)))
        End If

        datiGeneraliFE = New clsFE_DatiGenrali()
        tagName = "Tipo"
        If XMLparser.HasChildWithTag(tagName) Then
            datiGeneraliFE.tipo = XMLparser.GetChildContent(tagName)
        End If

        ' Runs whether or not Tipo was found, so without the tag the lookup receives tipo's unset
        ' value.
        datiGeneraliFE.tipoDocumento = ElectronicInvoiceExporter.GetInvoiceTypeDescription(datiGeneraliFE.tipo)

        tagName = "Divisa"
        If XMLparser.HasChildWithTag(tagName) Then
            datiGeneraliFE.divisa = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Data"
        If XMLparser.HasChildWithTag(tagName) Then
            datiGeneraliFE.strData = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Numero"
        If XMLparser.HasChildWithTag(tagName) Then
            datiGeneraliFE.Numero = XMLparser.GetChildContent(tagName)
        End If

        tagName = "ImportoTotale"
        If XMLparser.HasChildWithTag(tagName) Then
            datiGeneraliFE.sImportoTotale = XMLparser.GetChildContent(tagName)
        End If

        ' Supplier details use the plain, unindexed tag names, as opposed to the [1] names read
        ' for the customer below.
        aziendaAnagrafica = New clsFE_Anagrafica

        tagName = "IdPaese"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.siglaNazione = XMLparser.GetChildContent(tagName)
        End If

        tagName = "IdCodice"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.codice = XMLparser.GetChildContent(tagName)
        End If

        tagName = "CodiceFiscale"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.CodiceFiscale = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Denominazione"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.denominazione = XMLparser.GetChildContent(tagName)
        End If

        ' When no company name is present, the supplier name is built from Nome and Cognome; any
        ' exception in this step is swallowed and leaves denominazione as it was.
        If String.IsNullOrWhiteSpace(aziendaAnagrafica.denominazione) Then
            ' cerca un nome
            Try
                Dim s As String = String.Empty
                tagName = "Nome"
                If XMLparser.HasChildWithTag(tagName) Then
                    s = XMLparser.GetChildContent(tagName)
                End If
                tagName = "Cognome"
                If XMLparser.HasChildWithTag(tagName) Then
                    s = s & " " & XMLparser.GetChildContent(tagName)
                End If

                ' With only Cognome present, s is a leading space plus the surname and Trim
                ' reduces it to the surname alone; with neither tag s stays empty. The result then
                ' passes through stringaPerWeb with 100 as its second argument.
                aziendaAnagrafica.denominazione = DateFormatter.stringaPerWeb(Trim(s), 100)
            Catch
            End Try
        End If

        ' Sede is created even when no address tag is present, so after a completed load
        ' azienda.Sede and cliente.Sede are never Nothing.
        aziendaAnagrafica.Sede = New clsFE_Sede

        tagName = "Indirizzo"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.Sede.indirizzo = XMLparser.GetChildContent(tagName)
        End If


        tagName = "CAP"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.Sede.CAP = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Comune"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.Sede.Comune = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Provincia"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.Sede.Provincia = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Nazione"
        If XMLparser.HasChildWithTag(tagName) Then
            aziendaAnagrafica.Sede.siglaNazione = XMLparser.GetChildContent(tagName)
        End If

        ' Customer details. These are the second occurrence of the supplier block's tag names above.
        clienteAnagrafica = New clsFE_Anagrafica

        ' The customer block reads no CodiceFiscale, so cliente.CodiceFiscale keeps its default
        ' after loading.
        tagName = "IdPaese[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.siglaNazione = XMLparser.GetChildContent(tagName)
        End If

        tagName = "IdCodice[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.codice = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Denominazione[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.denominazione = XMLparser.GetChildContent(tagName)
        End If

        clienteAnagrafica.Sede = New clsFE_Sede

        tagName = "Indirizzo[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.Sede.indirizzo = XMLparser.GetChildContent(tagName)
        End If


        tagName = "CAP[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.Sede.CAP = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Comune[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.Sede.Comune = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Provincia[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.Sede.Provincia = XMLparser.GetChildContent(tagName)
        End If

        tagName = "Nazione[1]"
        If XMLparser.HasChildWithTag(tagName) Then
            clienteAnagrafica.Sede.siglaNazione = XMLparser.GetChildContent(tagName)
        End If

        caricaListaArticoli(XMLparser)

        caricaDatiDiRiepilogo(XMLparser)

        leggiScadenze(XMLparser)

        _isFileLoaded = True

    End Sub

    ''' <summary>
    ''' Builds a fresh list with one clsFE_DatiRiepilogo per DatiRiepilogo block. Rate, taxable
    ''' amount and tax go through FromStrToCurr, while EsigibilitaIVA, Natura and
    ''' RiferimentoNormativo are kept as text. A missing child tag leaves that field at its default,
    ''' but the element is still added.
    ''' </summary>
    Private Sub caricaDatiDiRiepilogo(ByRef XMLparser As Chilkat.Xml)
        riepilogo = New List(Of clsFE_DatiRiepilogo)
        Dim stagname As String = String.Empty
        ' The count is taken once, when the loop starts; with no DatiRiepilogo block the body
        ' never runs and the list stays empty, not Nothing.
        For i = 0 To XMLparser.NumChildrenHavingTag("DatiRiepilogo") - 1
            XMLparser.I = i
            Dim ele As New clsFE_DatiRiepilogo()

            stagname = "DatiRiepilogo[i]|AliquotaIVA"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.AliquotaIVA = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(stagname))
            End If


            stagname = "DatiRiepilogo[i]|ImponibileImporto"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.imponibileImporto = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(stagname))
            End If

            stagname = "DatiRiepilogo[i]|Imposta"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.imposta = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(stagname))
            End If

            stagname = "DatiRiepilogo[i]|EsigibilitaIVA"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.esigibilitaIVA = XMLparser.GetChildContent(stagname)
            End If

            stagname = "DatiRiepilogo[i]|Natura"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.Natura = XMLparser.GetChildContent(stagname)
            End If

            stagname = "DatiRiepilogo[i]|RiferimentoNormativo"
            If XMLparser.HasChildWithTag(stagname) Then
                ele.riferimentoNormativo = XMLparser.GetChildContent(stagname)
            End If

            riepilogo.Add(ele)
        Next

    End Sub

    ''' <summary>
    ''' Builds one clsFE_Riga per DettagliLinee block with a counter and a While loop. The article
    ''' code and discount objects of each line are created even when their tags are missing, so
    ''' FE_Codice and scontoMaggiorazione are never Nothing on a loaded line.
    ''' </summary>
    Private Sub caricaListaArticoli(ByRef XMLparser As Chilkat.Xml)
        Dim qta As Integer = 0
        Dim i As Integer = 0
        Dim staginfo As String = String.Empty

        listaRighe = New List(Of clsFE_Riga)

        qta = XMLparser.NumChildrenHavingTag("DettagliLinee")

        While i < qta
            Dim dbRiga As New clsFE_Riga
            XMLparser.I = i

            staginfo = "DettagliLinee[i]|NumeroLinea"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.NumeroLinea = Convert.ToInt32(XMLparser.GetChildIntValue(staginfo), System.Globalization.CultureInfo.InvariantCulture)
            End If

            dbRiga.FE_Codice = New clsFE_CodiceArticolo()

            staginfo = "DettagliLinee[i]|CodiceTipo"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.FE_Codice.CodiceTipo = XMLparser.GetChildContent(staginfo)
            End If

            staginfo = "DettagliLinee[i]|CodiceValore"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.FE_Codice.CodiceValore = XMLparser.GetChildContent(staginfo)
                ' The same CodiceValore text is stored twice, as the code value and as idArticolo.
                dbRiga.idArticolo = XMLparser.GetChildContent(staginfo)
            End If

            staginfo = "DettagliLinee[i]|Descrizione"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.Descrizione = XMLparser.GetChildContent(staginfo)
            End If

            staginfo = "DettagliLinee[i]|Quantita"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.Quantita = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
            End If


            staginfo = "DettagliLinee[i]|PrezzoUnitario"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.PrezzoUnitario = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
            End If

            dbRiga.scontoMaggiorazione = New clsFE_ScontoMaggiorazione
            staginfo = "DettagliLinee[i]|Tipo"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.scontoMaggiorazione.Tipo = XMLparser.GetChildContent(staginfo)
            End If


            staginfo = "DettagliLinee[i]|Percentuale"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.scontoMaggiorazione.Percentuale = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
                ' Percentuale is likewise stored twice, in the discount object and in the line's
                ' sconto field, both converted with FromStrToCurr.
                dbRiga.sconto = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
            End If

            staginfo = "DettagliLinee[i]|PrezzoTotale"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.prezzoTotale = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
            End If

            staginfo = "DettagliLinee[i]|AliquotaIVA"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.aliquotaIVA = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(staginfo))
            End If

            staginfo = "DettagliLinee[i]|Natura"
            If XMLparser.HasChildWithTag(staginfo) Then
                dbRiga.natura = XMLparser.GetChildContent(staginfo)
            End If


            listaRighe.Add(dbRiga)

            i = i + 1
        End While

    End Sub

    ''' <summary>
    ''' Builds the installment list from DettaglioPagamento blocks: method and due date as text, the
    ''' amount through FromStrToCurr, and bank name and IBAN as text. Each block yields exactly one
    ''' clsFE_Scadenza, whatever tags it lacks.
    ''' </summary>
    Private Sub leggiScadenze(XMLparser As Chilkat.Xml)
        Dim qta As Integer
        Dim s As String = String.Empty
        elencoScadenze = New List(Of clsFE_Scadenza)

        qta = 0

        ' Without any DettaglioPagamento block the list stays empty, not Nothing.
        If XMLparser.HasChildWithTag("DettaglioPagamento") Then
            ' The block count is read again on every pass of the condition, whereas the other two
            ' loaders read it once.
            While qta < XMLparser.NumChildrenHavingTag("DettaglioPagamento")
                Dim currScadenza As New clsFE_Scadenza()
                XMLparser.I = qta

                s = "DettaglioPagamento[i]|ModalitaPagamento"
                If XMLparser.HasChildWithTag(s) Then
                    currScadenza.modalitaPagamento = XMLparser.GetChildContent(s)
                End If


                s = "DettaglioPagamento[i]|DataScadenzaPagamento"
                If XMLparser.HasChildWithTag(s) Then
                    currScadenza.strDataScadenza = XMLparser.GetChildContent(s)
                End If

                s = "DettaglioPagamento[i]|ImportoPagamento"
                If XMLparser.HasChildWithTag(s) Then
                    currScadenza.importoPagamento = DateFormatter.FromStrToCurr(XMLparser.GetChildContent(s))
                End If

                s = "DettaglioPagamento[i]|IstitutoFinanziario"
                If XMLparser.HasChildWithTag(s) Then
                    currScadenza.IstitutoFinanziario = XMLparser.GetChildContent(s)
                End If

                s = "DettaglioPagamento[i]|IBAN"
                If XMLparser.HasChildWithTag(s) Then
                    currScadenza.IBAN = XMLparser.GetChildContent(s)
                End If

                elencoScadenze.Add(currScadenza)
                qta = qta + 1

            End While
        End If

    End Sub

    Private Function getDescrizione(sigla As String)
        If sigla.ToUpper = "IT" Then Return "Italia"
        Using s As New DevExpress.Xpo.Session()
            Dim rec = s.FindObject(Of CALTEVEX.COM.dati.nazione)(DevExpress.Data.Filtering.CriteriaOperator.Parse("sigla=?", sigla))
            If rec Is Nothing Then Return "ITALIA"
            Return rec.descrizione
        End Using
    End Function

    ''' <summary>
    ''' Setting SDI_ID after loading changes only this field; the protocol record's note keeps the
    ''' value it was given.
    ''' </summary>
    Public Property SDI_ID() As String
        Get
            Return _SDI_ID
        End Get
        Set(value As String)
            Me._SDI_ID = value
        End Set
    End Property

    Public Property azienda() As clsFE_Anagrafica
        Get
            Return aziendaAnagrafica
        End Get
        Set(value As clsFE_Anagrafica)
            Me.aziendaAnagrafica = value
        End Set
    End Property

    Public Property cliente() As clsFE_Anagrafica
        Get
            Return clienteAnagrafica
        End Get
        Set(value As clsFE_Anagrafica)
            Me.clienteAnagrafica = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the list object itself, so adding or removing rows through it changes the document's
    ''' lines.
    ''' </summary>
    Public Property righe() As List(Of clsFE_Riga)
        Get
            Return listaRighe
        End Get
        Set(value As List(Of clsFE_Riga))
            Me.listaRighe = value
        End Set
    End Property

    Public Property datiGenerali() As clsFE_DatiGenrali
        Get
            Return datiGeneraliFE
        End Get
        Set(value As clsFE_DatiGenrali)
            Me.datiGeneraliFE = value
        End Set
    End Property


    ''' <summary>
    ''' Assigning fullPath neither moves nor reloads the file; it only changes the stored text.
    ''' </summary>
    Public Property fullPath() As String
        Get
            Return _fullPath
        End Get
        Set(value As String)
            Me._fullPath = value
        End Set
    End Property

    Public Property scadenze() As List(Of clsFE_Scadenza)
        Get
            Return elencoScadenze
        End Get
        Set(value As List(Of clsFE_Scadenza))
            Me.elencoScadenze = value
        End Set
    End Property

    Public Property datiRiepologo() As List(Of clsFE_DatiRiepilogo)
        Get
            Return riepilogo
        End Get
        Set(value As List(Of clsFE_DatiRiepilogo))
            Me.riepilogo = value
        End Set
    End Property

    ''' <summary>
    ''' Writable by callers, so it reflects the load result only until something else sets it.
    ''' </summary>
    Public Property isFileLoaded() As Boolean
        Get
            Return _isFileLoaded
        End Get
        Set(value As Boolean)
            _isFileLoaded = value
        End Set
    End Property
End Class
