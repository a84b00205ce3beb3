' Loads and refreshes the data behind a tabbed document screen: a filtered document list with a
' pivot, a summary grid built from raw SQL, and a second summary built from a query that also
' returns its own column metadata. HandleLoad sets both date edits to today, applies licence,
' format and payment-mode settings, then calls LoadActiveTab, which HandleFilterChanged also
' calls. LoadActiveTab picks one of the three loaders from the selected tab page's name. The
' loaders share the Session, the date range (EndDateEdit as start, GetDateToEdit as end) and the
' account filter.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class DocumentsUserControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusImageEditor As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents StatusImages As DevExpress.Utils.ImageCollection
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem

#Region "Eventi Controllo Key"

    Private Sub HandleLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        EndDateEdit.EditValue = Today
        GetDateToEdit.EditValue = Today
        'Legge l'annotazione
        If LicenseManager.HasFeature32() = False Then
            AnnotationItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Dim criteria As CriteriaOperator = CriteriaOperator.Parse(ResourceStringResolver.GetString(358757375), Guid.Empty)
            AnnotationCollection.Criteria = criteria
            AnnotationCollection.LoadingEnabled = True
            AnnotationCollection.Reload()
        End If

        PageTabs.SelectedTabPageIndex = 0
        Caption = ResourceStringResolver.GetString(358627865)
        LoadActiveTab()

        'Valuta
        Dim IDValuta As Short
        ' A negative setting keeps the columns' existing format; zero or more is appended as an
        ' integer to the resource format prefix on both quantity columns.
        IDValuta = ArticleStock.GetQuantityDecimalsSetting()
        'Se è predefinita
        If IDValuta >= 0 Then
            'Formatta
            RecordColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            RecordColumn5.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(IDValuta)
            PivotColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            PivotColumn3.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CInt(IDValuta)
        End If

        'Metodo di pagamento
        If ctlEmissioneDocumento.pulsantePagamentoUnico Then
            PivotGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            PaymentsItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ViewHelpers.RestoreGridLayout(RecordView, IsEditable, Caption)
        ' The summary view's layout is restored under the caption plus a suffix, so its name
        ' differs from the record view's.
        ViewHelpers.RestoreGridLayout(SummaryView, IsEditable, Caption & ResourceStringResolver.GetString(358757344))
    End Sub

    Private Function GetCurrentDocument() As docTes
        ' Casts the row at the focused handle, so the record view must be bound to docTes rows.
        Return CType(RecordView.GetRow(RecordView.FocusedRowHandle), docTes)
    End Function

    Private Sub HandleFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        LoadActiveTab()
    End Sub

    Private Sub LoadActiveTab()
        ' Matches the selected tab page's name against item names: ChartGroup runs
        ' LoadPaymentView, PaymentsItem runs LoadDocumentView, and any other page runs
        ' LoadFilteredDocuments.
        Select Case PageTabs.SelectedTabPageName
            Case ChartGroup.Name
                LoadPaymentView()
            Case PaymentsItem.Name
                LoadDocumentView()
            Case Else
                LoadFilteredDocuments()
        End Select

    End Sub

#End Region

#Region "Metodi Privati"

    Private Sub LoadFilteredDocuments()
        ' Loading stays off while the criteria is rebuilt and is turned back on just before
        ' Reload.
        Records.LoadingEnabled = False

        Try
            RecordView.BeginUpdate()

            PivotGrid.BeginUpdate()
            ' Dropping the identity map makes the reload read fresh objects from the database
            ' instead of cached instances.
            Session.DropIdentityMap()
            Lookups.Reload()

            Dim BetweenOperatorData As CriteriaOperator = New BetweenOperator(ResourceStringResolver.GetString(358659900), EndDateEdit.EditValue, GetDateToEdit.EditValue)

            Dim criteriaTipoFattura As InOperator = Nothing

            ' The branches cover every switch combination, so the type criteria is always set:
            ' both on gives four values, invoices off gives the last two, credit notes off gives
            ' the first two. When both are off the second branch matches first.
            If InvoicesSwitch.IsOn And CreditNotesSwitch.IsOn Then
                criteriaTipoFattura = New InOperator(ResourceStringResolver.GetString(358744227), New String() {ResourceStringResolver.GetString(358647565), ResourceStringResolver.GetString(358647629), ResourceStringResolver.GetString(358668079), ResourceStringResolver.GetString(358640473)})
            ElseIf InvoicesSwitch.IsOn = False Then
                criteriaTipoFattura = New InOperator(ResourceStringResolver.GetString(358744227), New String() {ResourceStringResolver.GetString(358668079), ResourceStringResolver.GetString(358640473)})
            ElseIf CreditNotesSwitch.IsOn = False Then
                criteriaTipoFattura = New InOperator(ResourceStringResolver.GetString(358744227), New String() {ResourceStringResolver.GetString(358647565), ResourceStringResolver.GetString(358647629)})
            End If

            Dim crit As CriteriaOperator = Nothing

            ' The account condition is added only when an account is chosen; otherwise the
            ' criteria is just the date range and the type list.
            If GetAccountFilterEdit.EditValue IsNot Nothing Then
                Dim Tipi As CriteriaOperator = New BinaryOperator(ResourceStringResolver.GetString(358618925), GetAccountFilterEdit.EditValue)
                crit = CriteriaOperator.And(BetweenOperatorData, Tipi, criteriaTipoFattura)
            Else
                crit = CriteriaOperator.And(BetweenOperatorData, criteriaTipoFattura)
            End If

            Records.Criteria = crit
            Records.LoadingEnabled = True
            Records.Reload()

            Try
                ' Failures while setting the pivot filter are swallowed so that a loaded list is
                ' not reported as an error.
                WarehouseField.FilterValues.Clear()
                WarehouseField.FilterValues.Add(ResourceStringResolver.GetString(358712113))
                WarehouseField.FilterValues.FilterType = DevExpress.XtraPivotGrid.PivotFilterType.Excluded
            Catch
            End Try

        Catch ex As System.Exception
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358757333), ex, ResourceStringResolver.GetString(358757159))
            ' The error details hold the record count at the time of failure and the date range
            ' that was queried.
            reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358757206), Records.Count, ResourceStringResolver.GetString(358635765), EndDateEdit.EditValue, GetDateToEdit.EditValue))
            reporter.ShowErrorDialog(True)
        Finally
            ' Runs in Finally so that both views leave update mode even after an error.
            RecordView.EndUpdate()
            PivotGrid.EndUpdate()
        End Try
    End Sub

    Private Sub LoadDocumentView()
        Dim paramNames() As String = {ResourceStringResolver.GetString(358635524), ResourceStringResolver.GetString(358635529)}
        ' The end date is pushed to the end of its day so that documents from the final day are
        ' included.
        Dim paramCrit() As Object = {EndDateEdit.EditValue, DateFormatter.GetEndOfDay(CDate(GetDateToEdit.EditValue))}
        Dim sql As String = ReceiptTexts.BuildGiftReceiptDetailed()

        ' With a register chosen there are three parameters, the register first, and the compact
        ' query is used; the order of names and values must match that query.
        If RegisterEdit.EditValue IsNot Nothing Then
            paramNames = New String() {ResourceStringResolver.GetString(358635543), ResourceStringResolver.GetString(358635524), ResourceStringResolver.GetString(358635529)}
            paramCrit = New Object() {RegisterEdit.EditValue, EndDateEdit.EditValue, DateFormatter.GetEndOfDay(CDate(GetDateToEdit.EditValue))}
            sql = ReceiptTexts.BuildGiftReceiptCompact()
        End If

        Try
            GetSummaryGrid.BeginUpdate()

            If DocumentView IsNot Nothing Then
                ' The grid is detached before the old view is disposed so that it never stays
                ' bound to a disposed source.
                GetSummaryGrid.DataSource = Nothing
                DocumentView.Dispose()
                DocumentView = Nothing
            End If

            DocumentView = New XPDataView()
            ' Columns come from the xpCassa class info, so the query's columns must match its
            ' properties.
            DocumentView.PopulateProperties(Session.GetClassInfo(Of xpCassa)())

            DocumentView.LoadData(Session.ExecuteQuery(sql, paramNames, paramCrit))
            GetSummaryGrid.DataSource = DocumentView

        Catch ex As System.Exception
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358705887), ex, ResourceStringResolver.GetString(358757053))
            reporter.ShowErrorDialog(True)
        Finally
            GetSummaryGrid.EndUpdate()
        End Try

    End Sub

    Private Function GetSelectedRangeLabel() As String
        ' Which query runs depends on whether an account is chosen. Its parameters must match
        ' the two or three names built in LoadPaymentView.
        If GetAccountFilterEdit.EditValue Is Nothing Then
            ' Returns the SQL run by LoadPaymentView, not display text.
            Return ResourceStringResolver.GetString(358757086)
        End If
        Return ResourceStringResolver.GetString(358756732)
    End Function

    Private Sub LoadPaymentView()
        Dim paramNames() As String
        Dim paramCrit() As Object
        Dim result As SelectedData
        Dim fineGiorno As Date
        Dim dataFine As Date = CDate(GetDateToEdit.EditValue)
        ' The end date is moved to 23:59:59 of the same day, so a value of 14:30 still covers
        ' every record up to the end of that day.
        fineGiorno = New Date(dataFine.Year, dataFine.Month, dataFine.Day, 23, 59, 59)

        If GetAccountFilterEdit.EditValue Is Nothing Then
            paramNames = New String() {ResourceStringResolver.GetString(358635524), ResourceStringResolver.GetString(358635529)}
            paramCrit = New Object() {EndDateEdit.EditValue, fineGiorno}
        Else
            paramNames = New String() {ResourceStringResolver.GetString(358635524), ResourceStringResolver.GetString(358635529), ResourceStringResolver.GetString(358760329)}
            paramCrit = New Object() {EndDateEdit.EditValue, fineGiorno, GetAccountFilterEdit.EditValue}
        End If

        ' No Try block here, so any query or parse error goes straight to HandleLoad or
        ' HandleFilterChanged.
        result = Session.ExecuteQueryWithMetadata(GetSelectedRangeLabel(), paramNames, paramCrit)

        If PaymentView IsNot Nothing Then
            PaymentView.Dispose()
            PaymentView = Nothing
        End If

        PaymentView = New XPDataView()
        ' With metadata, the first result set describes the columns: each row's first value is the
        ' column name and its third value is the DBColumnType name, which Enum.Parse turns into a
        ' .NET type.
        For Each row As SelectStatementResultRow In result.ResultSet(0).Rows
            PaymentView.AddProperty(DirectCast(row.Values(0), String), DBColumn.GetType(DirectCast([Enum].Parse(GetType(DBColumnType), DirectCast(row.Values(2), String)), DBColumnType)))
        Next
        ' The second result set holds the data rows, loaded into the view whose properties were
        ' just defined.
        PaymentView.LoadData(New SelectedData(result.ResultSet(1)))
        SummaryGrid.DataSource = PaymentView
    End Sub

#End Region

End Class
