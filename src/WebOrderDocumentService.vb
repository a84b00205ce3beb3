' Turns a web order into a sales document. Each public entry point copies the order's rows into
' tmpDoc records in a private in-memory session and then either opens the document-entry dialog
' (invoice, delivery note) or issues a fiscal document straight from those records. Once a
' document is saved, the order is stamped with the document's type and key. The required order is
' CreateTempSession, then AddItem for every row, then the dialog or SaveFiscalDocument, and
' finally FreeTempSession in a Finally block, because every later step reads from m_tempSession.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp
Imports System.Reflection

Public NotInheritable Class WebOrderDocumentService

    ''' <summary>
    ''' Session that owns m_order. Saved documents, loyalty data and the order itself are read and
    ''' written through it, never through the temporary session.
    ''' </summary>
    Private m_session As Session
    ''' <summary>
    ''' In-memory data layer that backs m_tempSession. It exists only between CreateTempSession and
    ''' FreeTempSession.
    ''' </summary>
    Private m_dataLayer As IDataLayer
    ''' <summary>
    ''' Scratch session that holds the tmpDoc rows built from the order. Both the dialog and
    ''' IssueDocument read their rows from it.
    ''' </summary>
    Private m_tempSession As Session
    Private m_order As webOrdine

    ''' <summary>
    ''' Reloads the order, its web client and its client, when one is set, so that later checks and
    ''' document data use the values currently stored, not whatever was cached in the session.
    ''' </summary>
    Public Sub New(ByVal o As webOrdine)
        m_session = o.Session
        m_order = o
        m_session.Reload(o)
        o.clienteWeb.Reload()
        If IsNothing(o.cliente) = False Then o.cliente.Reload()

    End Sub

    ''' <summary>
    ''' The schema for tmpDoc's assembly is created through a throwaway session, which is disposed
    ''' in every case. The kept session is opened on the same in-memory layer afterwards, so it
    ''' finds the tables already in place. Any earlier temp session is disposed first, so calling
    ''' this twice does not leave two open.
    ''' </summary>
    Private Sub CreateTempSession()

        m_dataLayer = New SimpleDataLayer(New InMemoryDataStore())

        Dim tmpSession As New Session(m_dataLayer)

        Try
            tmpSession.UpdateSchema(GetType(tmpDoc).Assembly)
            tmpSession.CreateObjectTypeRecords()

            If IsNothing(m_tempSession) = False Then
                m_tempSession.Dispose()
                m_tempSession = Nothing
            End If

            m_tempSession = New Session(m_dataLayer)
            m_tempSession.Connect()

        Finally
            tmpSession.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Assumes CreateTempSession has already run, because both fields are dereferenced without a
    ''' check. The session is released before the data layer it depends on.
    ''' </summary>
    Private Sub FreeTempSession()

        m_tempSession.Disconnect()
        m_tempSession.Dispose()
        m_tempSession = Nothing

        m_dataLayer.Dispose()
        m_dataLayer = Nothing

    End Sub

    ''' <summary>
    ''' Builds an invoice through the dialog, or saves a receipt for any other type. True when the
    ''' document was saved; a cancelled invoice dialog or an error gives False.
    ''' </summary>
    Friend Function GenerateDocument(ByVal documentType As DocumentBuilder.eTipoDocumento, ByVal paymentMode As DocumentBuilder.PaymentType) As Boolean
        ' Stays Guid.Empty. The dialog receives it by argument but the value is never read
        ' afterwards.
        Dim rowId As Guid

        CreateTempSession()

        If m_session Is Nothing Then m_session = New Session()


        Try
            ' An invoice begins with a text row that is formatted from the order id and its
            ' creation date, so it comes before the article rows.
            If documentType = DocumentBuilder.eTipoDocumento.FATTURA Then

                DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358697230), ResourceStringResolver.GetString(358697301), m_order.id, m_order.dataCreazione),
                              m_tempSession)

            End If


            For Each Row In m_order.righe
                AddItem(Row)
            Next

            If documentType = DocumentBuilder.eTipoDocumento.FATTURA Then

                Dim MSG As String = String.Empty

                ' ValidateClient fills MSG with the reason for the failure, which is shown as is.
                ' Returning here still runs the Finally block, which frees the temp session.
                If InvoiceController.ValidateClient(m_order.cliente, MSG) = False Then
                    XtraMessageBox.Show(MSG, ResourceStringResolver.GetString(358697282), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


                    Return False
                Else
                    Using frmF As New DataEntryForm3(m_order.cliente, m_tempSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, rowId)

                        With frmF
                            ' The dialog is flagged as cancelled and dirty before it opens, so
                            ' closing it without confirming is treated as a cancel with unsaved
                            ' rows.
                            .SetIsCancelled(True)
                            .SetIsDirty(True)

                            If .ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                                Dim tmp As webOrdine
                                Try
                                    ' If the first save of the order throws, the order is looked
                                    ' up again by key and the update is tried once more only if
                                    ' the order still exists. An error on that second attempt
                                    ' falls through to the outer Catch.
                                    UpdateOrder(.GetDocumentGid(), ResourceStringResolver.GetString(358647565))
                                Catch
                                    tmp = m_session.GetObjectByKey(Of webOrdine)(m_order.gid)

                                    If IsNothing(tmp) = False Then UpdateOrder(.GetDocumentGid(), ResourceStringResolver.GetString(358647565))

                                End Try

                                Dim action As DocumentBuilder.DialogAction = .GetCurrentKind()

                                If action = DocumentBuilder.DialogAction.Print Then
                                    InvoiceController.PrintInvoice(m_session, .GetDocumentGid(), String.Empty, False)
                                End If

                                ' Any dialog result other than OK falls out of the With and Using
                                ' blocks, so the function returns the Boolean default, False.
                                Return True
                            End If
                        End With
                    End Using
                End If
            Else
                ' For every type other than an invoice, the document is issued at once from the
                ' temp rows, with no dialog and no client validation.
                SaveFiscalDocument(documentType, paymentMode, Nothing)
                Return True
            End If
        Catch ex As Exception
            ' Exceptions are shown to the user rather than rethrown, so callers only ever see
            ' False.
            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358697133), ex, ResourceStringResolver.GetString(358697215))
            err.ShowErrorDialog(True)
        Finally
            FreeTempSession()
        End Try

    End Function

    Public Function GenerateDeliveryNote() As Boolean
        Dim rowId As Guid

        CreateTempSession()

        Dim MSG As String = String.Empty

        ' Client validation runs before the Try block, so this early exit has to free the temp
        ' session itself.
        If InvoiceController.ValidateClient(m_order.cliente, MSG) = False Then
            XtraMessageBox.Show(MSG, ResourceStringResolver.GetString(358697003), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            FreeTempSession()

            Return False
        End If

        Try
            For Each Row In m_order.righe
                AddItem(Row)
            Next

            Using frmF As New DataEntryForm3(m_order.cliente, m_tempSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.DeliveryNote, rowId)

                With frmF
                    .SetIsCancelled(True)
                    .SetIsDirty(True)

                    If .ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                        Dim tmp As webOrdine
                        Try
                            ' Same single retry as for invoices, but a second failure here reaches
                            ' the outer Catch, which reports it.
                            UpdateOrder(.GetDocumentGid(), ResourceStringResolver.GetString(358639838))
                        Catch
                            tmp = m_session.GetObjectByKey(Of webOrdine)(m_order.gid)

                            If IsNothing(tmp) = False Then UpdateOrder(.GetDocumentGid(), ResourceStringResolver.GetString(358639838))

                        End Try

                        ' The link from the saved document back to the order has its own error
                        ' handling. A failure here is reported, but the note still counts as
                        ' created and the method returns True.
                        Try
                            Dim doc As docTes = m_session.GetObjectByKey(Of docTes)(.GetDocumentGid())

                            If IsNothing(doc) = False Then
                                doc.gidOrdineWeb = m_order.gid
                                doc.Save()
                            End If
                        Catch ex As Exception
                            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358696965), ex, ResourceStringResolver.GetString(358697047))
                            err.ShowErrorDialog(True)
                        End Try

                        Dim action As DocumentBuilder.DialogAction = .GetCurrentKind()

                        If action = DocumentBuilder.DialogAction.Print Then
                            SavedDocumentService.PrintSavedDocument(m_session, .GetDocumentGid(), String.Empty, False)
                        End If

                        Return True

                    End If
                End With
            End Using
        Catch ex As Exception
            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358697133), ex, ResourceStringResolver.GetString(358697215))
            err.ShowErrorDialog(True)
        Finally
            FreeTempSession()
        End Try

    End Function

    ''' <summary>
    ''' Reads only the tmpDoc rows already in m_tempSession, so callers must have run
    ''' CreateTempSession and AddItem first. An optional savedDoc becomes the new document's
    ''' reference.
    ''' </summary>
    Friend Sub SaveFiscalDocument(ByVal documentType As DocumentBuilder.eTipoDocumento, ByVal paymentMode As DocumentBuilder.PaymentType, Optional ByVal savedDoc As savedDocTes = Nothing)

        Dim docHandler As New DocumentBuilder(m_session)

        Dim sTipoDoc As String = ResourceStringResolver.GetString(358640473)

        ' Only NON_FISCALE gets its own type string. Every other type, SCONTRINO included, uses
        ' the default one.
        If documentType = DocumentBuilder.eTipoDocumento.NON_FISCALE Then sTipoDoc = ResourceStringResolver.GetString(358668079)

        Using sel2SearchForDoc As New XPCollection(Of tmpDoc)(m_tempSession)
            ' The total is one aggregate evaluated over the tmpDoc rows. It is recorded as a
            ' single payment in the chosen mode, so the whole amount is treated as paid one way.
            Dim totalAmount As Decimal = CDec(m_tempSession.Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))
            Dim pagamenti As New List(Of clsPagamentoScontrino)
            pagamenti.Add(New clsPagamentoScontrino(paymentMode, totalAmount))

            Dim rowId As Guid

            Dim doc As docTes = docHandler.IssueDocument(sel2SearchForDoc,
                                                            paymentMode,
                                                            pagamenti,
                                                            sTipoDoc,
                                                            m_order.cliente,
                                                            Guid.Empty,
                                                            Guid.Empty,
                                                            String.Empty,
                                                            Nothing,
                                                            True,
                                                            False,
                                                            rowId)

            If IsNothing(savedDoc) = False Then
                ' The reference is fetched again through m_session, because the object that was
                ' passed in may belong to a different session.
                doc.riferimento = m_session.GetObjectByKey(Of savedDocTes)(savedDoc.gid)
                doc.Save()
            End If

            doc.gidOrdineWeb = m_order.gid
            doc.Save()

            ' The order is reloaded after the document is saved and before it is stamped, so
            ' UpdateOrder starts from the stored state of the order.
            m_order.Reload()

            UpdateOrder(doc.gid, sTipoDoc)

            Dim cashOp As clsDatiPagamento = Nothing

            ' Loyalty points, the receipt output and affiliate commissions apply only to
            ' SCONTRINO. Other fiscal types are saved and linked but are not printed here.
            If documentType = DocumentBuilder.eTipoDocumento.SCONTRINO Then

                If LoyaltyPoints.GetFlagSetting() = True Then
                    cashOp = MakeCashOp(doc.gid,
                                        doc.tipoDoc,
                                        doc.dataDoc)
                End If

                StampaDocumento(doc, cashOp, paymentMode, pagamenti)

                If AffiliateCommissions.ReadBoolSetting() = True Then
                    ' A commission is recorded only when the setting is on and the client has a
                    ' presentatoDa value. An order with no client is skipped.
                    If IsNothing(m_order.cliente) = False AndAlso m_order.cliente.presentatoDa Is Nothing = False Then AffiliateCommissions.RecordAffiliateCommission(doc)
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Returns Nothing, and so no loyalty data on the receipt, in each of these cases: the order
    ''' has no client, the client has no type (a warning is shown), the licence is not OK while more
    ''' than 10 fidelityPunto records exist (for example 11), or the client is not eligible.
    ''' </summary>
    Private Function MakeCashOp(ByVal savedDocGid As Guid,
                                ByVal tipoDoc As String,
                                ByVal dataDoc As Date) As clsDatiPagamento

        If m_order.cliente Is Nothing Then Return Nothing

        If m_order.cliente.idTipoCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358709227), ResourceStringResolver.GetString(358709007), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        If LicenseManager.GetLicenseStatus() <> LicenseManager.LicenseStatus.LICENSE_OK Then

            Using coll As New XPCollection(Of fidelityPunto)(m_session)

                If coll.Count > 10 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358709100), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return Nothing
                End If

            End Using

        End If

        Dim fid As New LoyaltyPoints(m_order.cliente.idCliente, m_order.cliente.idTipoCliente.gid, m_order.cliente.tessera)

        If fid.IsEligible() Then
            Dim pt As New clsDatiPagamento

            ' The balance before this document is read first. The points for the new document are
            ' then assigned against its key, and no deductions or coupon points are applied.
            pt.SetPreviousBalance(LoyaltyPoints.GetCustomerPoints(m_order.cliente, Nothing))
            pt.SetAssignedPoints(fid.AssignPoints(savedDocGid))
            pt.SetDeductedPoints(0)
            pt.SetCouponPoints(0)


            fid.AddPoints(savedDocGid, pt.GetRedeemedPoints())

            Return pt

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Chooses the receipt output by the configured print format. FTEXPORT throws, and any format
    ''' not listed here produces no output at all.
    ''' </summary>
    Private Sub StampaDocumento(ByVal documentoa As docTes,
                                ByVal savedPuntoFidelityA As clsDatiPagamento,
                                ByVal pcp As DocumentBuilder.PaymentType,
                                ByVal listaPagamenti As List(Of clsPagamentoScontrino))

        Dim opt = ctlEmissioneDocumento.LoadPrintFormat()

        If opt = ctlEmissioneDocumento.DocumentAction.DOCUMENT Then
            ctlEmissioneDocumento.WriteReceiptFile(documentoa, savedPuntoFidelityA, String.Empty, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.ORION_790 Then
            ReceiptWriter.WriteReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.ORION_790_XML Then
            ReceiptPrinter3.PrintReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)

        ElseIf opt = ctlEmissioneDocumento.DocumentAction.OLIVETTI_8000 Then
            Dim c As New FiscalPrinter
            c.PrintReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.OLIVETTI_PRT500A Then
            Dim c As New ReceiptPrinter6
            c.PrintFiscalReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.CUSTOM_RT Then
            Dim c As New ReceiptPrinter7
            c.WriteReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.RT_GENERIC Then
            Dim c As New ReceiptPrinter
            c.PrintReceipt(documentoa, String.Empty, pcp, savedPuntoFidelityA, listaPagamenti)
        ElseIf opt = ctlEmissioneDocumento.DocumentAction.FTEXPORT Then
            Throw New NotImplementedException(ResourceStringResolver.GetString(358708872))
        End If


    End Sub

    Private Sub UpdateOrder(ByVal savedDocGid As Guid, ByVal documentType As String)
        m_order.tipoDocGenerato = documentType
        m_order.gidDocGenerato = savedDocGid

        ' A Date that was never set has 0 ticks, so the test stamps the payment date with the
        ' current time only when it is empty. A payment date that already exists is kept.
        If m_order.dataPagamento.Ticks < 10 Then m_order.dataPagamento = Now

        m_order.Save()

    End Sub

    Private Sub AddItem(ByVal row As webOrdineRig)

        ' A row with no article id becomes a plain text row that holds its description. Every
        ' other row is converted into a priced tmpDoc line.
        If IsNothing(row.idArticolo) Then
            DocumentBuilder.AddTextRow(row.descrizione, m_tempSession)
        Else
            DocumentBuilder.ToTmpDoc(row, m_tempSession, Nothing)
        End If

    End Sub
End Class
