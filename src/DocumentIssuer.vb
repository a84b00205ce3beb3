' Copies a sale document into a temporary in-memory XPO store, lets the user turn it into an
' invoice, delivery note or other issued document through a dialog, then links the new document
' back to the sale in the real session. IssueDocument first applies limits that depend on
' LicenseManager.HasFeature2, then builds the in-memory copy and shows the form. After the user
' confirms with OK, it updates both documents and optionally prints or emails the result. The
' in-memory store is created at the start of each IssueDocument run and released in its Finally
' block.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

''' <summary>
''' Holds one source document, its session and the customer for a single issue run, plus the
''' in-memory data layer used only while IssueDocument runs.
''' </summary>
Public NotInheritable Class DocumentIssuer
    Implements IDisposable
    Private mDoc As docTes = Nothing
    Private mSession As Session = Nothing
    Private mIdAccount As Integer = -1
    Private mCliente As cliente = Nothing
    ''' <summary>
    ''' Starts as the same resource value that IssueDocument passes as the parameter of its
    ''' document-count query; the constructor always replaces it.
    ''' </summary>
    Private mTipDocumento As String = ResourceStringResolver.GetString(358647565)

    ''' <summary>
    ''' Set by CreateTempSession and cleared by ReleaseTempSession; both stay Nothing outside an
    ''' IssueDocument run.
    ''' </summary>
    Private mDataLayer As IDataLayer = Nothing
    Private mTmpSession As Session = Nothing

    ''' <summary>
    ''' Works in the source document's own session, so every later lookup and save goes through that
    ''' session.
    ''' </summary>
    Public Sub New(ByVal parDoc As docTes, ByVal parIdAccount As Integer, ByVal parCliente As cliente, ByVal parTipDocumento As String)
        mSession = parDoc.Session
        mDoc = parDoc
        mIdAccount = parIdAccount
        mTipDocumento = parTipDocumento
        ' A customer from another object context is re-fetched by gid into mSession. This keeps
        ' the customer in the same session as the document.
        If parCliente.gid <> parDoc.idCliente.gid Then
            Me.mCliente = mSession.GetObjectByKey(Of cliente)(parCliente.gid)
        Else
            Me.mCliente = parDoc.idCliente
        End If
        ' Fails construction when the customer cannot be found in the session or its idCliente is
        ' below 100.
        If Me.mCliente Is Nothing OrElse Me.mCliente.idCliente < 100 Then Throw New Exception(ResourceStringResolver.GetString(358684724))
    End Sub

#Region "Costruttori"
    ''' <summary>
    ''' Builds a fresh in-memory store. A throwaway session creates the schema for the assembly
    ''' holding tmpDoc, and a second connected session is kept for building the rows.
    ''' </summary>
    Private Sub CreateTempSession()
        Me.mDataLayer = New SimpleDataLayer(New InMemoryDataStore)
        Dim tmpSession As Session = Nothing
        tmpSession = New Session(Me.mDataLayer)
        Try
            tmpSession.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            tmpSession.CreateObjectTypeRecords()
            ' Any earlier temporary session is disposed before the new one replaces it.
            If Me.mTmpSession IsNot Nothing Then
                Me.mTmpSession.Dispose()
                Me.mTmpSession = Nothing
            End If
            Me.mTmpSession = New Session(Me.mDataLayer)
            Me.mTmpSession.Connect()
        Finally
            ' Only the schema session is disposed here; mTmpSession stays open for the caller.
            tmpSession.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Expects CreateTempSession to have succeeded, since it dereferences both fields without
    ''' checking for Nothing.
    ''' </summary>
    Private Sub ReleaseTempSession()
        Me.mTmpSession.Disconnect()
        Me.mTmpSession.Dispose()
        Me.mTmpSession = Nothing
        Me.mDataLayer.Dispose()
        Me.mDataLayer = Nothing
    End Sub
#End Region

#Region "Eventi"
    ''' <summary>
    ''' Without HasFeature2, a delivery note is refused outright and other types are refused once
    ''' the count reaches 5. Otherwise the temporary copy is built and the dialog drives what is
    ''' saved, printed or emailed.
    ''' </summary>
    Friend Sub IssueDocument()
        If Not LicenseManager.HasFeature2() Then
            ' This is the same resource string that later selects DeliveryNote, so delivery notes
            ' are blocked entirely in this case.
            If Me.mTipDocumento = ResourceStringResolver.GetString(358639838) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358684758), ResourceStringResolver.GetString(358680463), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Try
                ' Evaluates an aggregate over docTes in the real session and parses its string
                ' form. A null or non-numeric result throws and lands in the Catch below.
                Dim lngnum As Integer = Integer.Parse(CStr(Me.mSession.Evaluate(Of docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358680536), ResourceStringResolver.GetString(358647565)))))
                ' With a count of 4 the run continues; with 5 or more it stops with a message.
                If lngnum >= 5 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358680520), ResourceStringResolver.GetString(358680463), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Catch ex As Exception
                ' Any failure in counting or parsing stops the run before the temporary store is
                ' created.
                XtraMessageBox.Show(ResourceStringResolver.GetString(358680245), ResourceStringResolver.GetString(358680279), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
        End If

        Me.CreateTempSession()
        Try
            ' The first temporary row is a formatted header built from the account id and the
            ' sale's creation date.
            DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358680113), ResourceStringResolver.GetString(358680068), Me.mIdAccount, Me.mDoc.dataCreazione), Me.mTmpSession)

            ' Rows are sorted by the given property and reloaded, so they are copied in that
            ' order. Rows without an article become plain text rows.
            Me.mDoc.docRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), DevExpress.Xpo.DB.SortingDirection.Ascending))
            Me.mDoc.docRigs.Reload()
            For Each lDocRig As docRig In Me.mDoc.docRigs
                If lDocRig.idArticolo Is Nothing Then
                    DocumentBuilder.AddTextRow(lDocRig.descrizione, Me.mTmpSession)
                Else
                    DocumentBuilder.ToTmpDoc(lDocRig, Me.mTmpSession, Nothing)
                End If
            Next

            ' FATTURA is the fallback, so a type string matching neither comparison produces an
            ' invoice.
            Dim lngTipoDoc As DocumentBuilder.eTipoDocumento = DocumentBuilder.eTipoDocumento.FATTURA
            If Me.mTipDocumento = ResourceStringResolver.GetString(358639838) Then
                lngTipoDoc = DocumentBuilder.eTipoDocumento.DeliveryNote
            ElseIf Me.mTipDocumento = ResourceStringResolver.GetString(358647581) Then
                lngTipoDoc = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA
            End If

            Dim lGuid As Guid
            ' The form works on the temporary session only. The real document it saves is found
            ' afterwards through GetDocumentGid.
            Dim lForm As New DataEntryForm3(Me.mCliente, Me.mTmpSession, New List(Of DocumentEntry)(), 0, Guid.Empty, lngTipoDoc, lGuid)
            Try
                ' The form starts marked cancelled and not dirty. Nothing below runs unless
                ' ShowDialog returns OK.
                lForm.SetIsCancelled(True)
                lForm.SetIsDirty(False)
                If lForm.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then


                    '****** imposto $dtOrigine e $dtOrigine_MP nelle righe del vero doc creato
                    If lngTipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then
                        ' The new invoice points back to the sale, takes the sale's payment type
                        ' as a number and gets fatturato 2. Errors here are reported, and the sale
                        ' is still updated afterwards.
                        Try
                            Dim lDocTes As docTes = Me.mSession.GetObjectByKey(Of docTes)(lForm.GetDocumentGid())
                            If lDocTes IsNot Nothing Then
                                lDocTes.dtOrigine = Me.mDoc.gid
                                ' The sale's payment text is converted to its numeric payment type
                                ' and narrowed to Short.
                                lDocTes.dtOrigine_MP = CShort(ViewHelpers.TextToPaymentType(Me.mDoc.modalitaPagamento))
                                lDocTes.fatturato = 2
                                lDocTes.Save()
                            End If
                        Catch ex As Exception
                            Dim lNotFt As New ErrorReporter(ResourceStringResolver.GetString(358680180), ex, ResourceStringResolver.GetString(358680132))
                            lNotFt.ShowErrorDialog(True)
                        End Try

                        ' The sale is marked as invoiced and paid with fatturato 1. If saving the
                        ' held object fails, it is reloaded by gid from the database and
                        ' saved once more.
                        Try
                            Me.mDoc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                            Me.mDoc.pagato = True
                            Me.mDoc.fatturato = 1
                            Me.mDoc.Save()
                        Catch ex As Exception
                            ' The second argument forces a fresh read of the sale from the
                            ' database.
                            Dim lDocTes As docTes = Me.mSession.GetObjectByKey(Of docTes)(Me.mDoc.gid, True)
                            If lDocTes IsNot Nothing Then
                                lDocTes.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                                lDocTes.pagato = True
                                lDocTes.fatturato = 1
                                lDocTes.Save()
                            End If
                        End Try
                        '************************************************
                    Else
                        Try
                            ' For non-invoice types, the saved document and the sale reference
                            ' each other through dtOrigine and sdt_collegato. The sale is only
                            ' updated after the saved document has been saved.
                            Dim lSavedDocTes As savedDocTes = Me.mSession.GetObjectByKey(Of savedDocTes)(lForm.GetDocumentGid())
                            If lSavedDocTes IsNot Nothing Then
                                lSavedDocTes.dtOrigine = Me.mDoc.gid
                                lSavedDocTes.Save()

                                Try
                                    Me.mDoc.sdt_collegato = lSavedDocTes.gid
                                    Me.mDoc.Save()
                                Catch ex As Exception
                                    Dim lNotDa As New ErrorReporter(ResourceStringResolver.GetString(358680180), ex, ResourceStringResolver.GetString(358680132))
                                    lNotDa.ShowErrorDialog(True)
                                End Try
                            End If
                        Catch ex As Exception
                            Dim lNotSd As New ErrorReporter(ResourceStringResolver.GetString(358680180), ex, ResourceStringResolver.GetString(358680132))
                            lNotSd.ShowErrorDialog(True)
                        End Try
                    End If

                    ' Runs after the linking steps whatever their outcome: pathShowRicevuta prints
                    ' the new document and pathEditDoc emails it, choosing the invoice or
                    ' saved-document service by type.
                    Select Case lForm.GetCurrentKind()
                        Case DocumentBuilder.DialogAction.pathShowRicevuta
                            If lngTipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then
                                InvoiceController.PrintInvoice(Me.mSession, lForm.GetDocumentGid(), String.Empty, False)
                            Else
                                SavedDocumentService.PrintSavedDocument(Me.mSession, lForm.GetDocumentGid(), String.Empty, False)
                            End If
                        Case DocumentBuilder.DialogAction.pathEditDoc
                            If lngTipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then
                                Dim lDocTes As docTes = Me.mSession.GetObjectByKey(Of docTes)(lForm.GetDocumentGid())
                                InvoiceController.EmailInvoice(lDocTes, String.Empty)
                            Else
                                Dim lSavedDocTes As savedDocTes = Me.mSession.GetObjectByKey(Of savedDocTes)(lForm.GetDocumentGid())
                                SavedDocumentService.SendDocumentByEmail(lSavedDocTes, String.Empty)
                            End If
                    End Select
                End If
            Finally
                lForm.Dispose()
            End Try
        Catch ex As Exception
            ' Any error not handled inside, including from building rows or the form, is shown
            ' here. The temporary store is still released in the Finally block.
            Dim lNot As New ErrorReporter(ResourceStringResolver.GetString(358680050), ex, ResourceStringResolver.GetString(358680040))
            lNot.ShowErrorDialog(True)
        Finally
            Me.ReleaseTempSession()
        End Try
    End Sub
#End Region

#Region " IDisposable Support "
    Private mDisposedValue As Boolean
    ''' <summary>
    ''' Releases the temporary session and data layer if an IssueDocument run left them set. After a
    ''' normal run both are already Nothing.
    ''' </summary>
    Protected Sub Dispose4(ByVal disposing As Boolean)
        If Not Me.mDisposedValue Then
            If disposing Then
                If Me.mTmpSession IsNot Nothing Then
                    Me.mTmpSession.Dispose()
                    Me.mTmpSession = Nothing
                End If
                If Me.mDataLayer IsNot Nothing Then
                    Me.mDataLayer.Dispose()
                    Me.mDataLayer = Nothing
                End If
            End If
        End If
        ' The flag is set even when disposing is False, so later calls do nothing.
        Me.mDisposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose4(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
