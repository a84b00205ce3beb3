' Builds the autocomplete lists for the control's two text edits from the persistence session.
' Barcodes, article codes and lot codes go into _resultItems, as testClass entries that pair an
' article gid with the typed code, and into the main edit's suggestions. Client card values go
' into _clientCollection and the search edit's suggestions. LoadArticleCodes runs first and ends
' by calling LoadClientCodes. When _autoPrint is set, the number of entries added to _resultItems
' is capped.
Imports CALTEVEX.COM.dati
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

#Region " Metodi Privati "

#Region "vecchia modalita"
    Private Sub LoadArticleCodes()

        'B15.14.1

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358740207))

        Dim xpqCodici = GetMainSession().Query(Of CodiciABarre)()

        For Each i In From a In xpqCodici Where a.codiceABarre <> String.Empty Select a.idArticolo.gid, a.codiceABarre
            _resultItems.Add(New testClass(GetMainSession(), i.gid, i.codiceABarre))
            ' The cap counts everything already in _resultItems, so with an empty list it stops
            ' after the 201st barcode; the autocomplete below still receives every barcode.
            If _autoPrint AndAlso _resultItems.Count > 200 Then
                Startup.GetMainForm().CloseWaitForm()
                XtraMessageBox.Show("troppi record caricati,se non hai un codice procedi a scriverlo maunalmente!", ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit For
            End If
        Next

        ' Clearing first stops a repeated load from adding the same suggestions twice.
        GetMainTextEdit().MaskBox.AutoCompleteCustomSource.Clear()
        GetMainTextEdit().MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        GetMainTextEdit().MaskBox.AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend

        GetMainTextEdit().MaskBox.AutoCompleteCustomSource.AddRange((From a In xpqCodici Where a.codiceABarre <> String.Empty Select a.codiceABarre).ToArray)

        Dim xpqArticoli = GetMainSession().Query(Of articolo)()

        GetMainTextEdit().MaskBox.AutoCompleteCustomSource.AddRange((From a In xpqArticoli Where a.idArticolo <> String.Empty Select a.idArticolo).ToArray)

        Dim count As Integer = 0

        For Each i In From a In xpqArticoli Where a.idArticolo <> String.Empty Select a.gid, a.idArticolo
            _resultItems.Add(New testClass(GetMainSession(), i.gid, i.idArticolo))
            ' Under _autoPrint at most 101 articles are added: count reaches 101 on the 101st add,
            ' and the loop then exits.
            If _autoPrint Then
                count += 1
                If count > 100 Then
                    Exit For
                End If
            End If
        Next

        ' Any failure while reading lots shows an error and skips the lot codes, but the client
        ' codes are still loaded afterwards.
        Try

            Dim xpqLotti = GetMainSession().Query(Of lotto)()

            Dim lotti = From a In xpqLotti Where a.idLotto <> String.Empty Select a.idArticolo.gid, a.idLotto

            For Each i In lotti
                _resultItems.Add(New testClass(GetMainSession(), i.gid, i.idLotto))
            Next

            ' lotti is a deferred query, so this runs it a second time.
            GetMainTextEdit().MaskBox.AutoCompleteCustomSource.AddRange((From a In lotti Select a.idLotto).ToArray)

        Catch ex As Exception
            XtraMessageBox.Show("popola Ds_datiArticolo Errore:8891!!", "ops!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        'Clienti

        LoadClientCodes()

    End Sub

#End Region

    Private Sub LoadClientCodes()

        GetSearchEdit().MaskBox.AutoCompleteCustomSource.Clear()
        GetSearchEdit().MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        GetSearchEdit().MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        Using xpcClienti As New XPCollection(Of cliente)(GetMainSession())

            Dim result = From w In xpcClienti Where Not String.IsNullOrEmpty(w.tessera) Select First = w.tessera, Second = w.gid

            For Each w In result
                _clientCollection.Add(New testClass(GetMainSession(), w.Second, CStr(w.First)))
            Next

            GetSearchEdit().MaskBox.AutoCompleteCustomSource.AddRange((From w In result Select Convert.ToString(w.First)).ToArray)

            ' Clients with no card value are added too, keyed by that empty or null value.
            Dim result_in = From w In xpcClienti Where String.IsNullOrEmpty(w.tessera) Select w

            For Each it In result_in
                _clientCollection.Add(New testClass(GetMainSession(), it.gid, it.tessera))
            Next

            GetSearchEdit().MaskBox.AutoCompleteCustomSource.AddRange((From w In result_in Select w.tessera).ToArray)

        End Using

        Dim xpq_clienti = GetMainSession().Query(Of cliente)()

    End Sub

#End Region

End Class
