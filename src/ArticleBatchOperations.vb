' Applies one bulk change to a list of articles and returns how many were changed. Each method
' shows the main form's wait dialog and opens one XPO Session. Where there is a target object, it
' is looked up by its Guid key first. Then, for each list element, the method reloads the article
' by its gid in that same session, changes it and saves it, updating the wait text as "n of
' total". Any failure adds to a count, and only the first exception per call goes to
' ErrorReporter. Once the wait dialog is closed, most methods report the failure count in a
' message box.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports CALTEVEX.COM

Friend NotInheritable Class ArticleBatchOperations

    ''' <summary>
    ''' Returns the number of articles saved. Example: 10 elements, 1 gid not found and 2 failed
    ''' saves gives a return of 7, one error report and a message built from the count 3. List
    ''' elements are converted to articolo, but only their gid is read. The article is reloaded so
    ''' that its changes belong to this method's session.
    ''' </summary>
    Public Shared Function ApplyVatCode(articoli As ArrayList, idAliquota As System.Guid, tipoPrezzo As String, arrotondamento As PriceMath.RoundingMode) As Integer
        Dim contatore, modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        ' Makes sure only the first exception in a run is sent to ErrorReporter, so a run with
        ' many failures sends one report, not one per article.
        Dim erroreMostrato As Boolean = False
        Dim messaggio As String
        Dim elemento As articolo
        Dim aliquota As codiciIVA
        ' The wait dialog is shown before any lookup. So every exit path, including the throw
        ' below, must close it first.
        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695782))
        Using sessione As New Session
            aliquota = sessione.GetObjectByKey(Of codiciIVA)(idAliquota)
            If aliquota Is Nothing Then
                ' The wait dialog is closed before throwing so the UI is not left blocked. The
                ' throw leaves the Using block, which disposes the session, and no article has
                ' been touched yet.
                Startup.GetMainForm.CloseWaitForm()
                Throw New Exception(ResourceStringResolver.GetString(358695769))
            End If
            contatore = 0
            Dim totale As Integer = articoli.Count
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                ' An article that is no longer found by its key counts as a failure and is
                ' skipped.
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                    ' Skips the VAT assignment, price recalculation, timestamp and save for this
                    ' element.
                    Continue For
                End If
                art.idCodiceIVA = aliquota
                ' tipoPrezzo picks which price set is the source. When it matches this resource
                ' string, the VAT-inclusive prices stay as they are and the net prices are
                ' recomputed from them. Otherwise the net prices are the source and the
                ' VAT-inclusive ones are recomputed.
                If tipoPrezzo = ResourceStringResolver.GetString(358647653) Then
                    art.listinoVendita = PriceMath.RemoveVat(art.listinoVenditaIvato, aliquota.Percentuale)
                    art.prezzoAcquisto = PriceMath.RemoveVat(art.prezzoAcquistoIvato, aliquota.Percentuale)
                    art.listinoWeb = PriceMath.RemoveVat(art.listinoWebIvato, aliquota.Percentuale)
                    art.listinoNoleggio = PriceMath.RemoveVat(art.listinoNoleggioIvato, aliquota.Percentuale)
                Else
                    ' The sale, web and rental gross prices go through RoundToStep with the
                    ' caller's rounding mode.
                    art.listinoVenditaIvato = PriceMath.RoundToStep(PriceMath.AddVat(art.listinoVendita, aliquota.Percentuale), arrotondamento)
                    ' The purchase gross price gets VAT added but is not passed through
                    ' RoundToStep, unlike the three list prices.
                    art.prezzoAcquistoIvato = PriceMath.AddVat(art.prezzoAcquisto, aliquota.Percentuale)
                    art.listinoWebIvato = PriceMath.RoundToStep(PriceMath.AddVat(art.listinoWeb, aliquota.Percentuale), arrotondamento)
                    art.listinoNoleggioIvato = PriceMath.RoundToStep(PriceMath.AddVat(art.listinoNoleggio, aliquota.Percentuale), arrotondamento)
                End If
                art.dataUltimaModifica = DateTime.Now
                ' Each article is saved on its own inside the loop. A failure is caught and
                ' counted, and the loop carries on with the remaining articles.
                Try
                    art.Save()
                    modificati = modificati + 1
                Catch ex As Exception
                    nonModificati = nonModificati + 1
                    If erroreMostrato = False Then
                        Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358695610), ex, ResourceStringResolver.GetString(358634157))
                        rapporto.SendReport()
                        erroreMostrato = True
                    End If

                End Try

            Next

        End Using
        ' Closed after the session is disposed and before any message box, so the error dialog is
        ' not hidden behind the wait dialog.
        Startup.GetMainForm.CloseWaitForm()

        If nonModificati > 0 Then
            messaggio = nonModificati & ResourceStringResolver.GetString(358695579)
            ' When exactly one article failed, a separate single-item text replaces the
            ' count-prefixed one.
            If nonModificati = 1 Then messaggio = ResourceStringResolver.GetString(358695649)
            DevExpress.XtraEditors.XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358695478), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return modificati
    End Function
    ''' <summary>
    ''' Follows the same pattern as ApplyVatCode but only sets the department reference and the
    ''' modification time. It throws if the department key is not found, and it returns the count of
    ''' saved articles.
    ''' </summary>
    Public Shared Function AssignDepartment(articoli As ArrayList, idDipartimento As System.Guid) As Integer
        Dim modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        Dim erroreMostrato As Boolean = False
        Dim messaggio As String
        Dim elemento As articolo

        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695446))
        Using sessione As New Session
            Dim dipartimento As Dipartimenti = sessione.GetObjectByKey(Of Dipartimenti)(idDipartimento)
            ' The wait dialog is closed before throwing, and no article has been changed at this
            ' point.
            If dipartimento Is Nothing Then
                Startup.GetMainForm.CloseWaitForm()
                Throw New Exception(ResourceStringResolver.GetString(358695540))
            End If
            Dim contatore As Integer = 0
            Dim totale As Integer = articoli.Count
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                Else
                    art.idDipartimento = dipartimento
                    art.dataUltimaModifica = DateTime.Now
                    Try
                        art.Save()
                        modificati = modificati + 1
                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358695508), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True
                        End If

                    End Try
                End If
            Next

        End Using
        Startup.GetMainForm.CloseWaitForm()
        If nonModificati > 0 Then
            messaggio = nonModificati & ResourceStringResolver.GetString(358695579)
            If nonModificati = 1 Then messaggio = ResourceStringResolver.GetString(358695649)
            DevExpress.XtraEditors.XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358695478), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return modificati
    End Function
    ''' <summary>
    ''' Sets the flag to the given value on every article found. Missing articles and failed saves
    ''' are counted, but unlike the other assignment methods no message shows that count, so the
    ''' caller only sees the returned number of saved articles.
    ''' </summary>
    Public Shared Function SetOutOfAssortment(articoli As ArrayList, fuoriAssortimento As Boolean) As Integer
        Dim modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        Dim erroreMostrato As Boolean = False
        Dim elemento As articolo

        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695446))
        Using sessione As New Session
            Dim totale As Integer = articoli.Count
            Dim contatore As Integer = 0
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                Else
                    art.fuoriAssortimento = fuoriAssortimento
                    art.dataUltimaModifica = DateTime.Now
                    Try
                        art.Save()
                        modificati = modificati + 1
                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358695508), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True
                        End If

                    End Try
                End If

            Next

        End Using
        Startup.GetMainForm.CloseWaitForm()


        Return modificati
    End Function
    ''' <summary>
    ''' Changes stock by valore for each article found, through ArticleStock.AdjustStock. This
    ''' method neither stamps the modification time nor calls Save, so any saving is left to that
    ''' call. Articles whose scade flag is True are skipped and counted apart from failures. The
    ''' return value counts only successful adjustments.
    ''' </summary>
    Public Shared Function AdjustStock(articoli As ArrayList, valore As Decimal) As Integer
        Dim modificati, nonModificati, scaduti As Integer
        modificati = 0
        nonModificati = 0
        scaduti = 0
        Dim elemento As articolo
        Dim erroreMostrato As Boolean = False
        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695344))
        Using sessione As New Session
            Dim contatore As Integer = 0
            Dim totale As Integer = articoli.Count
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing = False Then
                    ' Skipped articles are not failures, and they lead only to the information
                    ' message shown after the loop.
                    If art.scade = True Then
                        scaduti = scaduti + 1
                        Continue For
                    End If
                    Try
                        ' The movement text passed here comes from the same resource string for
                        ' every article in the run.
                        ArticleStock.AdjustStock(art, valore, ResourceStringResolver.GetString(358695314))
                        modificati = modificati + 1
                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358695402), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True
                        End If

                    End Try
                Else
                    ' A missing article is counted as a failure, but this method never shows the
                    ' failure count.
                    nonModificati = nonModificati + 1
                End If
            Next

        End Using
        Startup.GetMainForm.CloseWaitForm()

        ' One information message covers all skipped articles, however many there are.
        If scaduti > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358695370), ResourceStringResolver.GetString(358695082), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        Return modificati
    End Function
    ''' <summary>
    ''' Sets the season reference on each article found, stamps the modification time and saves.
    ''' Failures are reported as in the other assignment methods.
    ''' </summary>
    Public Shared Function AssignSeason(articoli As ArrayList, idStagione As Guid) As Integer
        Dim modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        Dim erroreMostrato As Boolean = False
        Dim messaggio As String
        Dim elemento As articolo

        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695142))
        Using sessione As New Session
            ' There is no check for Nothing here. If the key matches no season, each article gets
            ' Nothing assigned as its season.
            Dim stagioneScelta As stagione = sessione.GetObjectByKey(Of stagione)(idStagione)
            Dim contatore As Integer = 0
            Dim totale As Integer = articoli.Count
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                Else
                    art.stagione = stagioneScelta
                    art.dataUltimaModifica = DateTime.Now
                    Try
                        art.Save()
                        modificati = modificati + 1

                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358695129), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True
                        End If

                    End Try
                End If
            Next
        End Using
        Startup.GetMainForm.CloseWaitForm()
        If nonModificati > 0 Then
            messaggio = nonModificati & ResourceStringResolver.GetString(358695579)
            If nonModificati = 1 Then messaggio = ResourceStringResolver.GetString(358695649)
            DevExpress.XtraEditors.XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358695478), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return modificati

    End Function
    ''' <summary>
    ''' Sets the supplier reference on each article found, stamps the modification time and saves,
    ''' with the same failure counting and message as AssignSeason.
    ''' </summary>
    Public Shared Function AssignSupplier(articoli As ArrayList, idFornitore As Guid) As Integer
        Dim modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        Dim erroreMostrato As Boolean = False
        Dim messaggio As String
        Dim elemento As articolo


        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358694950))

        Using sessione As New Session
            ' As with the season, a key with no match gives Nothing, which is then assigned to
            ' every article found.
            Dim fornitoreScelto As fornitore = sessione.GetObjectByKey(Of fornitore)(idFornitore)
            Dim contatore As Integer = 0
            Dim totale As Integer = articoli.Count
            For Each elemento In articoli
                contatore = contatore + 1
                Startup.GetMainForm.SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), contatore, totale))
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                Else
                    art.fornitore = fornitoreScelto
                    art.dataUltimaModifica = DateTime.Now
                    Try
                        art.Save()
                        modificati = modificati + 1
                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358694936), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True
                        End If
                    End Try

                End If
            Next


        End Using

        Startup.GetMainForm.CloseWaitForm()
        If nonModificati > 0 Then
            messaggio = nonModificati & ResourceStringResolver.GetString(358695579)
            If nonModificati = 1 Then messaggio = ResourceStringResolver.GetString(358695649)
            DevExpress.XtraEditors.XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358695478), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return modificati
    End Function
    ''' <summary>
    ''' Links each article to a web category by creating an articoloCategorieWeb record when none
    ''' exists yet. The article itself is neither stamped nor saved. Articles already linked count
    ''' neither as changed nor as failed, so with all of them already linked the method returns 0
    ''' and shows no message.
    ''' </summary>
    Public Shared Function AssignWebCategory(articoli As ArrayList, idCategoria As Guid) As Integer
        Dim modificati, nonModificati As Integer
        modificati = 0
        nonModificati = 0
        Dim erroreMostrato As Boolean = False
        Dim messaggio As String
        Dim elemento As articolo


        Startup.GetMainForm.ShowWaitForm()
        Startup.GetMainForm.SetWaitCaption(ResourceStringResolver.GetString(358695032))

        Using sessione As New Session
            Dim categoria As categoriaWeb = sessione.GetObjectByKey(Of categoriaWeb)(idCategoria)
            If categoria Is Nothing Then
                ' A missing category is reported as an information message rather than thrown, and
                ' the method then returns 0.
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358694983), ResourceStringResolver.GetString(358699006), MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Jumping out of the Using block still disposes the session, and the label closes
                ' the wait dialog.
                GoTo fine
            End If
            modificati = 0
            Dim totale As Integer = articoli.Count
            ' Unlike the other methods, this loop never updates the wait text with progress.
            For Each elemento In articoli
                Dim art As articolo = sessione.GetObjectByKey(Of articolo)(elemento.gid)
                If art Is Nothing Then
                    nonModificati = nonModificati + 1
                Else
                    Try
                        ' The criteria text comes from a resource string, with the article and the
                        ' category as its two positional parameters. This lookup is what stops a
                        ' second link for the same pair from being created.
                        Dim associazione As articoloCategorieWeb = sessione.FindObject(Of articoloCategorieWeb)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358698974), art, categoria))
                        ' Only a newly created link counts as a change.
                        If associazione Is Nothing Then
                            associazione = New articoloCategorieWeb(sessione)
                            associazione.articolo = art
                            associazione.categoriaWeb = categoria
                            associazione.Save()
                            modificati = modificati + 1
                        End If

                    Catch ex As Exception
                        nonModificati = nonModificati + 1
                        If erroreMostrato = False Then
                            Dim rapporto As New ErrorReporter(ResourceStringResolver.GetString(358698810), ex, ResourceStringResolver.GetString(358634157))
                            rapporto.SendReport()
                            erroreMostrato = True

                        End If

                    End Try
                End If
            Next

        End Using
' Both the normal path and the early exit for a missing category arrive here, so the wait dialog
' is closed exactly once either way.
fine:
        Startup.GetMainForm.CloseWaitForm()
        If nonModificati > 0 Then
            messaggio = nonModificati & ResourceStringResolver.GetString(358695579)
            If nonModificati = 1 Then messaggio = ResourceStringResolver.GetString(358695649)
            DevExpress.XtraEditors.XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358695478), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return modificati
    End Function
End Class
