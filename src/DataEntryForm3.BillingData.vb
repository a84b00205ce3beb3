' Moves billing, destination, transport and payment data between the form's DevExpress editors and
' one of three sources: the open document (_document), a saved document (_savedDocument) or the
' customer (_customer). It also remembers which tab page was last shown. Loading starts in
' loadDefaultDatiFatturazione, which fills billing and destination fields and then calls
' loadSPECEXTRA for the transport fields. compilaDatiFattura and compilaSavedDocDati go the other
' way, writing the controls back into a record. One resource string acts as an empty-destination
' marker: the compila methods store it when the destination box is blank, and the loaders skip
' destination fields when they read it back.
Imports CALTEVEX.COM
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class DataEntryForm3
    Inherits MainForm

#Region "utils"
    ''' <summary>
    ''' Picks the start tab from the stored setting, read under the customer tab's name. A value
    ''' equal to the details or spare tab name opens that tab. Any other value, including a missing
    ''' one, opens the spare tab for delivery notes and the customer tab otherwise. Any exception
    ''' falls back to the customer tab.
    ''' </summary>
    Private Sub openTabBasedOnSettings()
        Try
            Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
            Dim secName As String = GetCustomerGroup().Name
            Dim tabToOpen As String = settings.getValue(ResourceStringResolver.GetString(358863570),
                                                        secName,
                                                        ResourceStringResolver.GetString(358660329))
            Select Case tabToOpen
                ' Select Case compares strings by value, so the stored text must match a tab
                ' page's Name exactly.
                Case GetDetailsGroup().Name
                    GetMainTabs().SelectedTabPage = GetDetailsGroup()
                Case GetSpareGroup().Name
                    GetMainTabs().SelectedTabPage = GetSpareGroup()
                Case Else
                    'open DATI CONSEGNA if document type = DDT
                    If _documentType = DocumentBuilder.eTipoDocumento.DeliveryNote Then
                        GetMainTabs().SelectedTabPage = GetSpareGroup()

                    Else
                        GetMainTabs().SelectedTabPage = GetCustomerGroup()
                    End If
            End Select
        Catch
            GetMainTabs().SelectedTabPage = GetCustomerGroup()
        End Try

    End Sub

    ''' <summary>
    ''' Delivery notes never write the setting, so the tab chosen there does not replace the stored
    ''' preference. Other document types store the selected page name under the same two resource
    ''' keys openTabBasedOnSettings reads.
    ''' </summary>
    Private Sub saveTabSelected()
        If _documentType = DocumentBuilder.eTipoDocumento.DeliveryNote Then Exit Sub
        Try
            Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
            settings.setValue(ResourceStringResolver.GetString(358863570),
                              GetMainTabs().SelectedTabPage.Name,
                              ResourceStringResolver.GetString(358660329))
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Fills the billing and destination fields. A saved document always supplies its own first
    ''' billing record and unlocks the fields. An open document supplies its record only when it has
    ''' exactly one and belongs to the current customer; otherwise the customer defaults are used.
    ''' The transport fields are loaded last through loadSPECEXTRA.
    ''' </summary>
    Private Sub loadDefaultDatiFatturazione()

        If Not _savedDocument Is Nothing Then
            'DOCUMENTI SALVATI
            GetTextEdit8().EditValue = CStr(_savedDocument.savedDocDatis.Object(0).ragioneSociale1 & String.Empty)
            GetTextEdit7().EditValue = _savedDocument.savedDocDatis.Object(0).indirizzo
            GetTextEdit6().EditValue = _savedDocument.savedDocDatis.Object(0).CAP
            GetPhoneEdit().EditValue = _savedDocument.savedDocDatis.Object(0).city
            GetPostalCodeEdit().EditValue = _savedDocument.savedDocDatis.Object(0).provincia
            GetTextEdit5().EditValue = _savedDocument.savedDocDatis.Object(0).PIVA
            GetTextEdit4().EditValue = _savedDocument.savedDocDatis.Object(0).CF
            ' The control returned by GetDateTextEdit holds codiceDestinatario and the one from
            ' GetNumDocTextEdit holds PEC, both taken from the saved document's customer rather
            ' than its billing record.
            GetDateTextEdit().EditValue = _savedDocument.idCliente.codiceDestinatario
            GetNumDocTextEdit().EditValue = _savedDocument.idCliente.PEC
            bloccaDatiFatturazione(False)

            'dati destinazione
            If Not _savedDocument.savedDocDatis.Object(0).destinazioneAlt1 = ResourceStringResolver.GetString(358863579) Then
                GetTextEdit3().Text = _savedDocument.savedDocDatis.Object(0).destinazioneAlt1
                GetTextEdit2().Text = _savedDocument.savedDocDatis.Object(0).dCAP
                GetCityEdit().EditValue = _savedDocument.savedDocDatis.Object(0).dCity
                GetAddressEdit().EditValue = _savedDocument.savedDocDatis.Object(0).dProv

                If Not String.IsNullOrWhiteSpace(_savedDocument.savedDocDatis.Object(0).destinazioneAlt3) Then
                    ' Countries are stored as text, the lookup's display text or the customer's
                    ' idNazione.descrizione, so the text is matched back to a nazione object
                    ' through a criterion from the resource table. The lookup is set to that
                    ' object's gid only if a match is found.
                    Dim nazioneDest As dati.nazione = GetDataSession().FindObject(Of dati.nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                              _savedDocument.savedDocDatis.Object(0).destinazioneAlt3))
                    If Not nazioneDest Is Nothing Then
                        GetPrimaryLookUp().EditValue = nazioneDest.gid
                    End If
                End If

            End If

            'load nazione
            If Not String.IsNullOrWhiteSpace(_savedDocument.savedDocDatis.Object(0).Nazione) Then
                Dim naz As dati.nazione = GetDataSession().FindObject(Of dati.nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                               _savedDocument.savedDocDatis.Object(0).Nazione))

                If Not naz Is Nothing Then GetLookUpEdit2().EditValue = naz.gid
            End If

        Else
            ' A document with zero or several billing records is treated like a new one. For
            ' example, Count = 2 loads the customer defaults and leaves the destination untouched.
            If _document Is Nothing OrElse _document.datiFatt.Count <> 1 Then
                loadDatiClienteSPECDefault()
            Else
                ' A document switched to another customer gets the new customer's data, but its
                ' stored destination is still shown below.
                If _document.idCliente.gid = _customer.gid Then
                    loadSPECDATI()
                    bloccaDatiFatturazione(False)
                Else
                    loadDatiClienteSPECDefault()
                End If

                'dati destinazione
                If Not _document.datiFatt.Object(0).destinazioneAlt1 = ResourceStringResolver.GetString(358863579) Then
                    GetTextEdit3().Text = _document.datiFatt.Object(0).destinazioneAlt1
                    GetTextEdit2().Text = _document.datiFatt.Object(0).dCAP
                    GetCityEdit().EditValue = _document.datiFatt.Object(0).dCity
                    GetAddressEdit().EditValue = _document.datiFatt.Object(0).dProv

                    If Not String.IsNullOrWhiteSpace(_document.datiFatt.Object(0).destinazioneAlt3) Then
                        Dim nazioneDest As dati.nazione = GetDataSession().FindObject(Of dati.nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                              _document.datiFatt.Object(0).destinazioneAlt3))
                        If Not nazioneDest Is Nothing Then
                            GetPrimaryLookUp().EditValue = nazioneDest.gid
                        End If
                    End If


                End If


            End If
        End If
        loadSPECEXTRA()


    End Sub

    ''' <summary>
    ''' Copies the customer's billing fields into the controls while _isFillingForm is True. The
    ''' flag is cleared only at the end.
    ''' </summary>
    Private Sub loadDatiClienteSPECDefault()
        _isFillingForm = True
        GetTextEdit8().EditValue = _customer.RagioneSociale
        GetTextEdit7().EditValue = _customer.indirizzo
        GetTextEdit6().EditValue = _customer.CAP
        GetPhoneEdit().EditValue = _customer.city
        GetPostalCodeEdit().EditValue = _customer.provincia
        GetTextEdit5().EditValue = _customer.PIVA
        GetTextEdit4().EditValue = _customer.CF
        ' A customer without codiceDestinatario gets an editable field with an error prompt. A
        ' customer that has one gets the value shown read-only.
        If String.IsNullOrWhiteSpace(_customer.codiceDestinatario) Then
            GetDateTextEdit().ReadOnly = False
            GetDateTextEdit().ErrorText = ResourceStringResolver.GetString(358863566)
        Else
            GetDateTextEdit().ReadOnly = True
            GetDateTextEdit().EditValue = _customer.codiceDestinatario
        End If

        If String.IsNullOrWhiteSpace(_customer.PEC) Then
            GetNumDocTextEdit().ReadOnly = False
            ' The PEC error prompt appears only when the customer's codiceDestinatario equals one
            ' specific resource value. An editable PEC field without that value gets no prompt.
            If _customer.codiceDestinatario = ResourceStringResolver.GetString(358672681) Then GetNumDocTextEdit().ErrorText = ResourceStringResolver.GetString(358863400)
        Else
            GetNumDocTextEdit().EditValue = _customer.PEC
            GetNumDocTextEdit().ReadOnly = True
        End If

        If Not _customer.idNazione Is Nothing Then
            GetLookUpEdit2().EditValue = _customer.idNazione.gid
        End If

        _isFillingForm = False
    End Sub


    ''' <summary>
    ''' Fills billing controls from the document's single billing record. The caller checks Count =
    ''' 1 before calling, since Object(0) is read directly.
    ''' </summary>
    Private Sub loadSPECDATI()
        GetTextEdit8().EditValue = CStr(_document.datiFatt.Object(0).ragioneSociale1 & String.Empty)
        GetTextEdit7().EditValue = _document.datiFatt.Object(0).indirizzo
        GetTextEdit6().EditValue = _document.datiFatt.Object(0).CAP
        GetPhoneEdit().EditValue = _document.datiFatt.Object(0).city
        GetPostalCodeEdit().EditValue = _document.datiFatt.Object(0).provincia
        GetTextEdit5().EditValue = _document.datiFatt.Object(0).PIVA
        GetTextEdit4().EditValue = _document.datiFatt.Object(0).CF
        If Not String.IsNullOrWhiteSpace(_document.datiFatt.Object(0).Nazione) Then
            Dim naz As dati.nazione = GetDataSession().FindObject(Of dati.nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                              _document.datiFatt.Object(0).Nazione))
            If Not naz Is Nothing Then
                GetLookUpEdit2().EditValue = naz.gid
            End If
        End If


        ' codiceDestinatario and PEC come from the current customer, not from the document's
        ' billing record. Any exception from these assignments is ignored.
        Try
            GetDateTextEdit().Text = _customer.codiceDestinatario
            GetNumDocTextEdit().Text = _customer.PEC
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' True locks the billing text editors and disables the country lookup; False reverses both.
    ''' The codiceDestinatario and PEC controls are not touched here, because
    ''' loadDatiClienteSPECDefault sets their read-only state.
    ''' </summary>
    Private Sub bloccaDatiFatturazione(blocca As Boolean)
        GetTextEdit8().Properties.ReadOnly = blocca
        GetTextEdit7().Properties.ReadOnly = blocca
        GetTextEdit6().Properties.ReadOnly = blocca
        GetTextEdit5().Properties.ReadOnly = blocca
        GetTextEdit4().Properties.ReadOnly = blocca
        GetPhoneEdit().ReadOnly = blocca
        GetPostalCodeEdit().Properties.ReadOnly = blocca

        GetLookUpEdit2().Enabled = Not blocca
    End Sub

    ''' <summary>
    ''' Writes the billing and destination data into fattura. Without exactly one existing billing
    ''' record, the billing part comes straight from _customer and ignores whatever the controls
    ''' show.
    ''' </summary>
    Private Sub compilaDatiFattura(fattura As dati.datiFattura)
        'DATI FATTURAZIONE
        If _document Is Nothing OrElse _document.datiFatt.Count <> 1 Then
            fattura.ragioneSociale1 = _customer.RagioneSociale
            fattura.indirizzo = _customer.indirizzo
            fattura.CAP = _customer.CAP
            fattura.city = _customer.city
            fattura.provincia = _customer.provincia
            ' Nazione stays unset when the customer has no idNazione.
            If Not _customer.idNazione Is Nothing Then fattura.Nazione = _customer.idNazione.descrizione
            fattura.PIVA = _customer.PIVA
            fattura.CF = _customer.CF
        Else
            fattura.ragioneSociale1 = CStr(GetTextEdit8().EditValue)
            fattura.indirizzo = CStr(GetTextEdit7().EditValue)
            fattura.CAP = CStr(GetTextEdit6().EditValue)
            fattura.city = CStr(GetPhoneEdit().EditValue)
            fattura.provincia = CStr(GetPostalCodeEdit().EditValue)
            ' Nazione takes the lookup's display text, the same text the loaders later match back
            ' to a nazione object.
            fattura.Nazione = GetLookUpEdit2().Text
            fattura.PIVA = CStr(GetTextEdit5().EditValue)
            fattura.CF = CStr(GetTextEdit4().EditValue)
        End If

        ' A blank destination stores only the marker string. destinazioneAlt2, destinazioneAlt3
        ' and the d fields keep whatever fattura already held.
        If String.IsNullOrWhiteSpace(GetTextEdit3().Text) Then
            fattura.destinazioneAlt1 = ResourceStringResolver.GetString(358863579)
        Else
            fattura.destinazioneAlt1 = GetTextEdit3().Text
            ' destinazioneAlt2 joins CAP, city and province through a format string from the
            ' resource table. The separate dCAP, dCity and dProv fields are what the loaders read
            ' back.
            fattura.destinazioneAlt2 = String.Format(ResourceStringResolver.GetString(358826836),
                                         GetTextEdit2().Text, GetCityEdit().Text, GetAddressEdit().Text)
            fattura.destinazioneAlt3 = GetPrimaryLookUp().Text
            fattura.dCAP = GetTextEdit2().Text
            fattura.dCity = GetCityEdit().Text
            fattura.dProv = GetAddressEdit().Text

        End If
    End Sub

    ''' <summary>
    ''' Same as compilaDatiFattura, but for a saved document. The branch choice depends on
    ''' _savedDocument having exactly one record.
    ''' </summary>
    Private Sub compilaSavedDocDati(saved As dati.savedDocDati)
        'DATI FATTURAZIONE
        If _savedDocument Is Nothing OrElse _savedDocument.savedDocDatis.Count <> 1 Then
            saved.ragioneSociale1 = _customer.RagioneSociale
            saved.indirizzo = _customer.indirizzo
            saved.CAP = _customer.CAP
            saved.city = _customer.city
            saved.provincia = _customer.provincia
            If Not _customer.idNazione Is Nothing Then saved.Nazione = _customer.idNazione.descrizione
        Else
            saved.ragioneSociale1 = CStr(GetTextEdit8().EditValue)
            saved.indirizzo = CStr(GetTextEdit7().EditValue)
            saved.CAP = CStr(GetTextEdit6().EditValue)
            saved.city = CStr(GetPhoneEdit().EditValue)
            saved.provincia = CStr(GetPostalCodeEdit().EditValue)
            saved.Nazione = GetLookUpEdit2().Text
            saved.PIVA = CStr(GetTextEdit5().EditValue)
            saved.CF = CStr(GetTextEdit4().EditValue)
        End If

        If String.IsNullOrWhiteSpace(GetTextEdit3().Text) Then
            saved.destinazioneAlt1 = ResourceStringResolver.GetString(358863579)
        Else
            saved.destinazioneAlt1 = GetTextEdit3().Text
            saved.destinazioneAlt2 = String.Format(ResourceStringResolver.GetString(358826836),
                                         GetTextEdit2().Text, GetCityEdit().Text, GetAddressEdit().Text)
            saved.destinazioneAlt3 = GetPrimaryLookUp().Text
            saved.dCAP = GetTextEdit2().Text
            saved.dCity = GetCityEdit().Text
            saved.dProv = GetAddressEdit().Text

        End If
        ' These two assignments run on both branches, so PIVA and CF always end up as the
        ' customer's values, replacing what the Else branch read from the controls.
        saved.PIVA = _customer.PIVA
        saved.CF = _customer.CF
    End Sub

    ''' <summary>
    ''' When both an open document and a saved document are present, the open document takes
    ''' precedence.
    ''' </summary>
    Private Sub loadSPECEXTRA()
        If Not _document Is Nothing Then
            unloadDATIdaDDoc()
        ElseIf Not _savedDocument Is Nothing Then
            unloadDATIFROMSAVEDDOC()
        End If

    End Sub

    ''' <summary>
    ''' Loads the transport fields from the document's single billing record. It does nothing unless
    ''' there is exactly one record.
    ''' </summary>
    Private Sub unloadDATIdaDDoc()

        If _document.datiFatt.Count <> 1 Then Exit Sub

        'TIPO DDT
        If Not _document.eTipoDoc Is Nothing Then GetCurrencyLookUp().EditValue = _document.eTipoDoc.gid

        'CAUSALE
        If Not String.IsNullOrWhiteSpace(_document.datiFatt.Object(0).causaleTrasporto) Then
            ' The transport reason is stored as text and resolved to a causaliTrasporto object the
            ' same way countries are. If no object matches, the lookup keeps its current value.
            Dim CAUSALE As dati.causaliTrasporto = GetDataSession().FindObject(Of dati.causaliTrasporto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                           _document.datiFatt.Object(0).causaleTrasporto))
            If Not CAUSALE Is Nothing Then
                GetTransportReasonLookUp().EditValue = CAUSALE.gid
            End If
        End If

        'ASPETTO BENI
        GetTitleEdit().EditValue = _document.datiFatt.Object(0).aspettoBeni
        GetQuantitySpin().EditValue = _document.datiFatt.Object(0).nColli
        GetBolloSpinEdit().EditValue = _document.datiFatt.Object(0).peso
        GetTransportByEdit().EditValue = _document.datiFatt.Object(0).trasportoACura
        GetStatusComboBox().Text = _document.datiFatt.Object(0).porto

        Try
            ' dataTrasporto goes through Convert.ToDateTime. If the conversion fails, the start
            ' date editor is left as it was.
            GetStartDateEdit().EditValue = Convert.ToDateTime(_document.datiFatt.Object(0).dataTrasporto)
        Catch
        End Try

        'VETTORE
        If _document.datiFatt.Object(0).idVettore Is Nothing Then
            GetTertiaryLookUp().EditValue = Nothing
            GetEndDateEdit().EditValue = Nothing
        Else
            GetTertiaryLookUp().EditValue = _document.datiFatt.Object(0).idVettore.gid
            GetEndDateEdit().EditValue = _document.datiFatt.Object(0).dataRitiro
        End If

    End Sub

    ''' <summary>
    ''' Mirrors unloadDATIdaDDoc for a saved document, with two differences: there is no
    ''' document-type lookup, and dataTrasporto is assigned without conversion.
    ''' </summary>
    Private Sub unloadDATIFROMSAVEDDOC()

        If _savedDocument.savedDocDatis.Count <> 1 Then Exit Sub


        'CAUSALE
        If Not String.IsNullOrWhiteSpace(_savedDocument.savedDocDatis.Object(0).causaleTrasporto) Then
            Dim CAUSALE As dati.causaliTrasporto = GetDataSession().FindObject(Of dati.causaliTrasporto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707),
                                                                                           _savedDocument.savedDocDatis.Object(0).causaleTrasporto))
            If Not CAUSALE Is Nothing Then
                GetTransportReasonLookUp().EditValue = CAUSALE.gid
            End If
        End If

        'ASPETTO BENI
        GetTitleEdit().EditValue = _savedDocument.savedDocDatis.Object(0).aspettoBeni
        GetQuantitySpin().EditValue = _savedDocument.savedDocDatis.Object(0).nColli
        GetBolloSpinEdit().EditValue = _savedDocument.savedDocDatis.Object(0).peso
        GetTransportByEdit().EditValue = _savedDocument.savedDocDatis.Object(0).trasportoACura
        GetStatusComboBox().Text = _savedDocument.savedDocDatis.Object(0).porto

        GetStartDateEdit().EditValue = _savedDocument.savedDocDatis.Object(0).dataTrasporto
        'VETTORE
        If _savedDocument.savedDocDatis.Object(0).idVettore Is Nothing Then
            GetTertiaryLookUp().EditValue = Nothing
            GetEndDateEdit().EditValue = Nothing
        Else
            GetTertiaryLookUp().EditValue = _savedDocument.savedDocDatis.Object(0).idVettore.gid
            GetEndDateEdit().EditValue = _savedDocument.savedDocDatis.Object(0).dataRitiro
        End If

    End Sub

    ''' <summary>
    ''' Sets the payment lookup and _payment from the customer's own payment when it has one.
    ''' Otherwise it falls back to the guid from InvoiceController.LoadOtherGuid.
    ''' </summary>
    Private Sub loadPagamentoDefault()
        If Not _customer.idPagamento Is Nothing Then
            GetGridLookUpEdit2().EditValue = _customer.idPagamento.gid
            _payment = _customer.idPagamento
        Else
            Dim def As Guid = InvoiceController.LoadOtherGuid()
            ' Guid.Empty means there is no fallback, so both the lookup and _payment are left
            ' unchanged.
            If def <> Guid.Empty Then
                GetGridLookUpEdit2().EditValue = def
                ' _payment is loaded by the key just placed in the lookup, which keeps the two
                ' consistent.
                _payment = GetDataSession().GetObjectByKey(Of dati.pagamento)(GetGridLookUpEdit2().EditValue)
            End If
        End If

    End Sub

#End Region

End Class
