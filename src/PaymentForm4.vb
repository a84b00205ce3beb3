''' <summary>
''' Form for taking a down payment ("ACCONTO") from a selected customer against the rows of the
''' temporary document. The customer comes from the constructor or from the picker, opened by the
''' editor button or F8. Clicking a payment button checks the customer and the amount, then saves
''' the temporary rows as a new document carrying the deposit. It then deletes those rows and writes
''' back one deposit article per VAT/department group, followed by text rows. The chosen payment
''' type, saved document id and amount are exposed through getters once DialogResult is OK.
''' </summary>
Public NotInheritable Class PaymentForm4

    ''' <summary>
    ''' Set only in clickPay, from the text of the clicked button; until then it holds the enum's
    ''' default value.
    ''' </summary>
    Private m_MetodoPagamento As DocumentBuilder.PaymentType
    Private m_idDoc As Guid
    ''' <summary>
    ''' Created only when the dashboard is open, otherwise it stays Nothing.
    ''' </summary>
    Private m_xso As DevExpress.Xpo.Session
    ''' <summary>
    ''' Selling requires this to be set with an idCliente of at least 100.
    ''' </summary>
    Private m_DateCliente As CALTEVEX.COM.dati.cliente

#Region "Costructors"
    ''' <param name="customer">cliente per eventuale completamento con anagrafica</param>
    Public Sub New(ByVal customer As CALTEVEX.COM.dati.cliente, ByVal balance As Decimal)
        InitializeComponent()

        If (Startup.GetMainForm().IsDashboardOpen()) Then
            m_xso = New DevExpress.Xpo.Session(Startup.GetMainForm().GetDashboard().GetDataLayer())
        End If

        Me.BalanceEdit.EditValue = balance

        m_DateCliente = customer
        If m_DateCliente IsNot Nothing Then
            ' This uses the same threshold as clickPay. An id of 99 leaves the picker enabled and
            ' the sale is refused; an id of 100 locks the picker.
            If (m_DateCliente.idCliente > 99) Then
                Me.CustomerEdit.Properties.Buttons(0).Enabled = False
            End If
            Me.CustomerEdit.Text = m_DateCliente.RagioneSociale
        End If
    End Sub
#End Region

#Region "Event Sub"
    Private Sub AmountEdit_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles AmountEdit.ParseEditValue
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Private Sub PaymentForm4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' BeginInvoke defers the focus change until the Shown handling has finished, so the amount
        ' field ends up focused.
        Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.AmountItem, True)))
    End Sub

    ''' <summary>
    ''' On-screen keypad events are forwarded to NumericKeypad helpers or the grid, which act on the
    ''' layout control; note that Clear is mapped to MoveCaretRight.
    ''' </summary>
    Private Sub ItemGrid_KeyPressed(ByVal key As String) Handles ItemGrid.KeyPressed
        NumericKeypad.InsertText(Me.LayoutControl, key)
    End Sub

    Private Sub ItemGrid_Submit() Handles ItemGrid.Submit
        NumericKeypad.SendKeystroke()
    End Sub

    Private Sub ItemGrid_Negate() Handles ItemGrid.Negate
        Me.ItemGrid.NegateEditValue(Me.LayoutControl)
    End Sub

    Private Sub ItemGrid_Backspace() Handles ItemGrid.Backspace
        NumericKeypad.MoveCaretLeft(Me.LayoutControl)
    End Sub

    Private Sub ItemGrid_Clear() Handles ItemGrid.Clear
        NumericKeypad.MoveCaretRight(Me.LayoutControl)
    End Sub

    ''' <summary>
    ''' On OK the customer is reloaded by the selected Guid in a fresh Session, and its name is
    ''' shown. The picker is disposed in Finally, even if loading throws.
    ''' </summary>
    Private Sub CustomerEdit_Click()
        Dim x As New CustomerPickerForm2()
        Try
            If x.ShowDialog(Me) = DialogResult.OK Then
                Using s As New DevExpress.Xpo.Session
                    m_DateCliente = s.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(x.GetSelectedGuid())
                    Me.CustomerEdit.Text = m_DateCliente.RagioneSociale
                End Using
            End If
        Finally
            x.Dispose()
        End Try
    End Sub

    ''' <param name="sender"> The source of the event.</param>
    Private Sub clickPay(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashButton.Click, BancomatButton.Click, CreditCardButton.Click

        ' First guard: no customer selected means no sale.
        If Me.m_DateCliente Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile Vendere senza un cliente selezionato", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If (Me.m_DateCliente.idCliente < 100) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile Vendere con questo codice  cliente", ResourceStringResolver.GetString(358678132), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim btn As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        If (Not btn Is Nothing) Then
            ' The payment type is chosen by comparing button texts, so the first matching Case
            ' wins. If the sender isn't a SimpleButton, the previous payment type is kept.
            Select Case btn.Text
                Case CashButton.Text
                    m_MetodoPagamento = DocumentBuilder.PaymentType.eCASH
                Case BancomatButton.Text
                    m_MetodoPagamento = DocumentBuilder.PaymentType.eBANCOMAT
                Case CreditCardButton.Text
                    m_MetodoPagamento = DocumentBuilder.PaymentType.eCCREDITO
            End Select
        End If
        Using s As New DevExpress.Xpo.Session(Startup.GetMainForm().GetDashboard().GetDataLayer())
            Dim prevDip As CALTEVEX.COM.dati.Dipartimenti = Nothing
            Dim prevIVA As CALTEVEX.COM.dati.codiciIVA = Nothing

            ' The collection holds every temporary row in s, sorted by article description.
            Using cUDoc As New DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc)(s)

                cUDoc.Sorting.Add(New DevExpress.Xpo.SortProperty("desArticolo", DevExpress.Xpo.DB.SortingDirection.Ascending))
                ' A deposit equal to or greater than the row total is rejected. With a total of
                ' 100.00, a deposit of 100.00 fails and 70.00 passes.
                Dim accontoK As Decimal = CDec(AmountEdit.EditValue)
                Dim totD As Decimal = New Decimal()
                totD = cUDoc.Sum(Function(p) p.listinoIvato * p.qta)
                If Decimal.Compare(accontoK, totD) >= 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Importo Non Valido", ResourceStringResolver.GetString(358765234), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Only rows with an article id count here. They are grouped by (VAT id, department
                ' id) with price times quantity summed per group, largest total first.
                Dim Groupped = From d In cUDoc Where Not String.IsNullOrWhiteSpace(d.idArticolo) Group d By k = New With {Key .gidIVA = d.idIva, Key .gidDip = d.idDipartimento} Into g = Group Select idIVA = k.gidIVA, idDip = k.gidDip, Totale = g.Sum(Function(m) m.listinoIvato * m.qta) Order By Totale Descending

                Dim r As New List(Of BatchParameters)
                Dim materiali As New List(Of String)

                Using uow As New DevExpress.Xpo.Session
                    Dim x As New DocumentBuilder(uow)

                    Dim sDoc As CALTEVEX.COM.dati.savedDocTes
                    Dim idDoc As Guid

                    ' The customer is reloaded in uow before saving. The new document gets the
                    ' deposit and the current date, and its id is given to the dashboard and kept
                    ' in m_idDoc.
                    sDoc = x.SaveAsNewDocument(cUDoc, uow.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(m_DateCliente.gid), idDoc, True, Nothing, ResourceStringResolver.GetString(358667619))
                    sDoc.acconto = accontoK
                    sDoc.dataDoc = Date.Now
                    sDoc.Save()
                    Startup.GetMainForm().GetDashboard().SetAccontoScontrinoId(sDoc.gid)
                    m_idDoc = sDoc.gid

                    Dim qb As BatchParameters

                    Dim dipartimento As CALTEVEX.COM.dati.Dipartimenti
                    Dim iva As CALTEVEX.COM.dati.codiciIVA

                    ' With one group, the whole deposit becomes a single ACCONTO line for that
                    ' department and VAT code.
                    If Groupped.Count = 1 Then

                        prevDip = Me.DesignSession.FindObject(Of CALTEVEX.COM.dati.Dipartimenti)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idDipartimento = ?", Groupped(0).idDip))
                        prevIVA = Me.DesignSession.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(Groupped(0).idIVA)
                        qb = New BatchParameters
                        qb.SetValueText("ACCONTO")
                        qb.SetPriceValue(accontoK)
                        qb.SetTargetId(prevDip.gid)
                        qb.SetCategoryId(prevIVA.gid)

                        r.Add(qb)
                    Else
                        ' With several groups the deposit is spread greedily, largest group first,
                        ' stopping once it is used up. For groups of 60, 30 and 10 with a deposit
                        ' of 70: the first gets 60 (10 left), the second gets 10 (0 left), and the
                        ' loop exits.
                        Dim q As Decimal = CDec(AmountEdit.EditValue)
                        For Each rx In Groupped
                            prevIVA = Me.DesignSession.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(rx.idIVA)
                            prevDip = Me.DesignSession.FindObject(Of CALTEVEX.COM.dati.Dipartimenti)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idDipartimento = ?", rx.idDip))

                            Dim tot As Decimal = New Decimal()

                            If Decimal.Compare(rx.Totale, q) >= 0 Then
                                tot = q
                                q = New Decimal()
                            Else
                                q -= rx.Totale
                                tot = rx.Totale
                            End If

                            qb = New BatchParameters
                            qb.SetValueText("ACCONTO")
                            qb.SetPriceValue(tot)
                            qb.SetTargetId(prevDip.gid)
                            qb.SetCategoryId(prevIVA.gid)

                            r.Add(qb)
                            If Decimal.Compare(q, 0D) <= 0 Then Exit For

                        Next
                    End If

                    ' Each article row adds a text line with its register description.
                    For Each c As CaltevexCom.tmp.tmpDoc In cUDoc
                        If String.IsNullOrWhiteSpace(c.idArticolo) Then
                            Continue For
                        End If
                        materiali.Add("Cassa: " & c.desCassa)
                    Next

                    ' For a total of 100.00 and a deposit of 70.00, the remainder line reads 30.00
                    ' €.
                    materiali.Add(String.Format("Rimanenza Carico : {0:N2} €", totD - Me.GetAmountValue()))

                    ' The temporary rows are removed here, before any deposit articles are added.
                    ' An abort below leaves the document saved and the rows already deleted.
                    Me.delDett(s, cUDoc)

                    ' Each batch's department and VAT code are resolved in uow. If either is
                    ' missing, an error dialog is shown and the form closes with Abort.
                    For Each q In r
                        dipartimento = uow.GetObjectByKey(Of CALTEVEX.COM.dati.Dipartimenti)(q.GetTargetId())
                        iva = uow.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(q.GetCategoryId())

                        If (dipartimento Is Nothing) Then

                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358695540), Nothing, "Dipartimento non definito")
                            reporter.SetDetails("gid:" & q.GetTargetId().ToString())
                            reporter.ShowErrorDialog(True)

                            Me.DialogResult = DialogResult.Abort
                            Exit Sub
                        End If

                        If (iva Is Nothing) Then
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358695769), Nothing, "Codice Aliquota Non Definita")
                            reporter.SetDetails("gid:" & q.GetCategoryId().ToString())
                            reporter.ShowErrorDialog(True)
                            Me.DialogResult = DialogResult.Abort
                            Exit Sub
                        End If

                        ' A default article is built for the department and VAT code at the batch
                        ' price, then added to the temporary document with quantity 1. A Nothing
                        ' result aborts.
                        Dim dip As CALTEVEX.COM.dati.articolo = ArticleStock.CreateDefaultArticle(dipartimento, iva, q.GetPriceValue())
                        If dip Is Nothing Then
                            Me.DialogResult = DialogResult.Abort
                            Exit Sub
                        End If
                        DocumentBuilder.ToTmpDoc(dip, s, 1D)
                    Next

                    ' The text rows go after all deposit articles.
                    For Each Str As String In materiali
                        DocumentBuilder.AddTextRow(Str, s)

                    Next

                End Using
            End Using
        End Using
        ' OK is reached only when every batch produced an article, or when the customer, amount
        ' and split checks all passed without an early exit.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Delete marks the rows, Save persists the deletion, and PurgeDeletedObjects removes the
    ''' marked records physically.
    ''' </summary>
    Private Sub delDett(ByVal uow As DevExpress.Xpo.Session, ByVal cur As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc))

        uow.Delete(cur)
        uow.Save(cur)
        uow.PurgeDeletedObjects()


    End Sub

    Private Sub CustomerEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CustomerEdit.ButtonClick
        CustomerEdit_Click()

    End Sub

    ''' <summary>
    ''' F8 opens the picker without checking whether the editor button was disabled for this
    ''' customer.
    ''' </summary>
    Private Sub PaymentForm4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F8) Then
            CustomerEdit_Click()
        End If
    End Sub


#End Region

#Region "Method"
    ''' <summary>
    ''' Holds the id of the document saved by clickPay, unless it is overwritten through
    ''' SetSavedDocumentId.
    ''' </summary>
    Public Function GetSavedDocumentId() As Guid
        Return m_idDoc
    End Function

    Public Sub SetSavedDocumentId(ByVal a As Guid)
        m_idDoc = a
    End Sub

    ''' <summary>
    ''' Reads the amount editor with CDec, the same way clickPay reads the deposit.
    ''' </summary>
    Public Function GetAmountValue() As Decimal
        Return CDec(Me.AmountEdit.EditValue)
    End Function

#End Region

#Region "Memeber"
    ''' <summary>
    ''' Reports the payment type chosen in clickPay by button text.
    ''' </summary>
    Friend Function GetSelectedPaymentMethod() As DocumentBuilder.PaymentType
        Return Me.m_MetodoPagamento
    End Function
#End Region
End Class
